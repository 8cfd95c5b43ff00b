#Region "Imports statements"

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

#End Region



<Table(Name:="dbo.tblAssetCondition")> _
Public Class tblAssetCondition_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Variable declaration and assignment statements"
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    Private _sAssetConditionID As String
    Private _lOCID As Integer
    Private _lORID As System.Nullable(Of Integer)
    Private _lOLID As Integer
    Private _sAssetID As String
    Private _dtCRFormComplete As System.Nullable(Of Date)
    Private _lCRTypeID As System.Nullable(Of Integer)
    Private _szCRAccessoryNote As String
    Private _szCRConditionNote As String
    Private _lCREngineID As System.Nullable(Of Integer)
    Private _szCREngineSize As String
    Private _bytCRDamage As System.Nullable(Of Byte)
    Private _lCRGeneralConditionID As System.Nullable(Of Integer)
    Private _lCRGeneralMechanicalID As System.Nullable(Of Integer)
    Private _lCRBodyConditionTopPID As System.Nullable(Of Integer)
    Private _lCRBodyConditionTopMID As System.Nullable(Of Integer)
    Private _lCRBodyConditionHoodPID As System.Nullable(Of Integer)
    Private _lCRBodyConditionHoodMID As System.Nullable(Of Integer)
    Private _lCRBodyConditionGrillPID As System.Nullable(Of Integer)
    Private _lCRBodyConditionGrillMID As System.Nullable(Of Integer)
    Private _lCRBodyConditionFBumperPID As System.Nullable(Of Integer)
    Private _lCRBodyConditionFBumperMID As System.Nullable(Of Integer)
    Private _lCRBodyConditionLFFenderPID As System.Nullable(Of Integer)
    Private _lCRBodyConditionLFFenderMID As System.Nullable(Of Integer)
    Private _lCRBodyConditionLFDoorPID As System.Nullable(Of Integer)
    Private _lCRBodyConditionLFDoorMID As System.Nullable(Of Integer)
    Private _lCRBodyConditionLRDoorPID As System.Nullable(Of Integer)
    Private _lCRBodyConditionLRDoorMID As System.Nullable(Of Integer)
    Private _lCRBodyConditionLRFenderPID As System.Nullable(Of Integer)
    Private _lCRBodyConditionLRFenderMID As System.Nullable(Of Integer)
    Private _lCRBodyConditionTrunkLidPID As System.Nullable(Of Integer)
    Private _lCRBodyConditionTrunkLidMID As System.Nullable(Of Integer)
    Private _lCRBodyConditionRBumperPID As System.Nullable(Of Integer)
    Private _lCRBodyConditionRBumperMID As System.Nullable(Of Integer)
    Private _lCRBodyConditionRRFenderPID As System.Nullable(Of Integer)
    Private _lCRBodyConditionRRFenderMID As System.Nullable(Of Integer)
    Private _lCRBodyConditionRRDoorPID As System.Nullable(Of Integer)
    Private _lCRBodyConditionRRDoorMID As System.Nullable(Of Integer)
    Private _lCRBodyConditionRFDoorPID As System.Nullable(Of Integer)
    Private _lCRBodyConditionRFDoorMID As System.Nullable(Of Integer)
    Private _lCRBodyConditionPaintID As System.Nullable(Of Integer)
    Private _lCRBodyConditionHeadLightsMID As System.Nullable(Of Integer)
    Private _lCRBodyConditionHeadLightsPID As System.Nullable(Of Integer)
    Private _lCRBodyConditionFSplashPanMID As System.Nullable(Of Integer)
    Private _lCRBodyConditionFSplashPanPID As System.Nullable(Of Integer)
    Private _lCRBodyConditionRSplashPanMID As System.Nullable(Of Integer)
    Private _lCRBodyConditionRSplashPanPID As System.Nullable(Of Integer)
    Private _lCRBodyConditionTailLightsPID As System.Nullable(Of Integer)
    Private _lCRBodyConditionTailLightsMID As System.Nullable(Of Integer)
    Private _lCRBodyConditionTailGateMID As System.Nullable(Of Integer)
    Private _lCRBodyConditionTailGatePID As System.Nullable(Of Integer)
    Private _lCRBodyConditionPUPID As System.Nullable(Of Integer)
    Private _lCRBodyConditionPUMID As System.Nullable(Of Integer)
    Private _lCRBodyConditionRearDoorsMID As System.Nullable(Of Integer)
    Private _lCRBodyConditionRearDoorsPID As System.Nullable(Of Integer)
    Private _lCRBodyConditionRFFenderPID As System.Nullable(Of Integer)
    Private _lCRBodyConditionRFFenderMID As System.Nullable(Of Integer)
    Private _lCRTireConditionLFID As System.Nullable(Of Integer)
    Private _lCRTireConditionLRID As System.Nullable(Of Integer)
    Private _lCRTireConditionRRID As System.Nullable(Of Integer)
    Private _lCRTireConditionRFID As System.Nullable(Of Integer)
    Private _lCRTireConditionSpareID As System.Nullable(Of Integer)
    Private _lCRRimsConditionLFID As System.Nullable(Of Integer)
    Private _lCRRimsConditionLRID As System.Nullable(Of Integer)
    Private _lCRRimsConditionRFID As System.Nullable(Of Integer)
    Private _lCRRimsConditionRRID As System.Nullable(Of Integer)
    Private _lCRUpholsteryConditionInstPanelID As System.Nullable(Of Integer)
    Private _lCRUpholsteryConditionFseatsID As System.Nullable(Of Integer)
    Private _lCRUpholsteryConditionRseatsID As System.Nullable(Of Integer)
    Private _lCRUpholsteryConditionDoorPanelsID As System.Nullable(Of Integer)
    Private _lCRUpholsteryConditionMatCarpetID As System.Nullable(Of Integer)
    Private _lCRUpholsteryConditionHeadlinerID As System.Nullable(Of Integer)
    Private _lCRGlassConditionWindshieldID As System.Nullable(Of Integer)
    Private _lCRGlassConditionLFID As System.Nullable(Of Integer)
    Private _lCRGlassConditionLRID As System.Nullable(Of Integer)
    Private _lCRGlassConditionRearID As System.Nullable(Of Integer)
    Private _lCRGlassConditionRRID As System.Nullable(Of Integer)
    Private _lCRGlassConditionRFID As System.Nullable(Of Integer)
    Private _lCRGlassConditionLSideID As System.Nullable(Of Integer)
    Private _lCRGlassConditionRSideID As System.Nullable(Of Integer)
    Private _lCRMechanicalConditionEngineID As System.Nullable(Of Integer)
    Private _lCRMechanicalConditionTransmissionID As System.Nullable(Of Integer)
    Private _lCRMechanicalConditionClutchID As System.Nullable(Of Integer)
    Private _lCRMechanicalConditionFEnd As System.Nullable(Of Integer)
    Private _lCRMechanicalConditionBatteryID As System.Nullable(Of Integer)
    Private _lCRMechanicalConditionBrakesID As System.Nullable(Of Integer)
    Private _lCRMechanicalConditionBEnd As System.Nullable(Of Integer)
    Private _szCRCompletedBy As String
    Private _lCRKeysTypeID As System.Nullable(Of Integer)
    Private _bytCRJack As System.Nullable(Of Byte)
    Private _bytCRDual As System.Nullable(Of Byte)
    Private _bytCRMechanicalConditionEngineIntact As System.Nullable(Of Byte)
    Private _bytCRPersonalProperty As System.Nullable(Of Byte)
    Private _bytCREquipmentAC As System.Nullable(Of Byte)
    Private _bytCREquipmentCruise As System.Nullable(Of Byte)
    Private _bytCREquipmentManualTrans As System.Nullable(Of Byte)
    Private _bytCREquipmentAutoTrans As System.Nullable(Of Byte)
    Private _bytCREquipmentTilt As System.Nullable(Of Byte)
    Private _bytCREquipmentTowHitch As System.Nullable(Of Byte)
    Private _bytCREquipmentPowerWindows As System.Nullable(Of Byte)
    Private _bytCREquipmentAMFM As System.Nullable(Of Byte)
    Private _bytCREquipmentAMFMCass As System.Nullable(Of Byte)
    Private _bytCREquipmentAMFMCD As System.Nullable(Of Byte)
    Private _bytCREquipmentCDChanger As System.Nullable(Of Byte)
    Private _bytCREquipmentAfterMarketStereo As System.Nullable(Of Byte)
    Private _bytCREquipmentAmpSpeakers As System.Nullable(Of Byte)
    Private _bytCREquipmentDVD As System.Nullable(Of Byte)
    Private _bytCREquipmentNavigationalSystem As System.Nullable(Of Byte)
    Private _bytCREquipmentPowerLocks As System.Nullable(Of Byte)
    Private _bytCREquipmentPowerSeats As System.Nullable(Of Byte)
    Private _bytCREquipmentPowerMirrors As System.Nullable(Of Byte)
    Private _bytCREquipmentLeather As System.Nullable(Of Byte)
    Private _bytCREquipmentCloth As System.Nullable(Of Byte)
    Private _bytCREquipmentAfterMarketRims As System.Nullable(Of Byte)
    Private _bytCREquipmentAfterMarketTires As System.Nullable(Of Byte)
    Private _bytCREquipmentSunRoof As System.Nullable(Of Byte)
    Private _bytCREquipmentMoonRoof As System.Nullable(Of Byte)
    Private _iCREquipmentFloorMats As System.Nullable(Of Short)
    Private _bytCREquipmentRunningBoards As System.Nullable(Of Byte)
    Private _bytCREquipmentRoofRack As System.Nullable(Of Byte)
    Private _bytCREquipmentRearAir As System.Nullable(Of Byte)
    Private _dtLastSyncDate As System.Nullable(Of Date)
    Private _szInsertID As String
    Private _dtInsertDate As System.Nullable(Of Date)
    Private _szLastUpdateID As String
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    Private _iConcurrencyID As System.Nullable(Of Short)
    Private _imgCRCompletedBySignature As System.Data.Linq.Binary
    Private _msrepl_tran_version As System.Guid
#End Region


#Region "tblAssetCondition_All Class Constructor"
    Public Sub New()
        MyBase.New()

    End Sub
#End Region

#Region "Column 1: sAssetConditionID [String]"

    <Column(Storage:="_sAssetConditionID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property sAssetConditionID() As String
        Get
            Return Me._sAssetConditionID
        End Get
        Set(ByVal value As String)
            If (Not String.Equals(Me._sAssetConditionID, value)) Then

                Call Me.SendPropertyChanging()

                Me._sAssetConditionID = value

                Call Me.SendPropertyChanged("sAssetConditionID")
            End If
        End Set
    End Property

#End Region

#Region "Column 2: lOCID [Int32]"

    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            If (Not (Me._lOCID = value)) Then

                Call Me.SendPropertyChanging()

                Me._lOCID = value

                Call Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

#End Region

#Region "Column 3: lORID [Int32]"

    <Column(Storage:="_lORID", DbType:="Int")> _
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lORID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lORID = value

                Call Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property

#End Region

#Region "Column 4: lOLID [Int32]"

    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set(ByVal value As Integer)
            If (Not (Me._lOLID = value)) Then

                Call Me.SendPropertyChanging()

                Me._lOLID = value

                Call Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

#End Region

#Region "Column 5: sAssetID [String]"

    <Column(Storage:="_sAssetID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property sAssetID() As String
        Get
            Return Me._sAssetID
        End Get
        Set(ByVal value As String)
            If (Not String.Equals(Me._sAssetID, value)) Then

                Call Me.SendPropertyChanging()

                Me._sAssetID = value

                Call Me.SendPropertyChanged("sAssetID")
            End If
        End Set
    End Property

#End Region

#Region "Column 6: dtCRFormComplete [DateTime]"

    <Column(Storage:="_dtCRFormComplete", DbType:="DateTime")> _
    Public Property dtCRFormComplete() As System.Nullable(Of Date)
        Get
            Return Me._dtCRFormComplete
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Not Me._dtCRFormComplete.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._dtCRFormComplete = value

                Call Me.SendPropertyChanged("dtCRFormComplete")
            End If
        End Set
    End Property

#End Region

#Region "Column 7: lCRTypeID [Int32]"

    <Column(Storage:="_lCRTypeID", DbType:="Int")> _
    Public Property lCRTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRTypeID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRTypeID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRTypeID = value

                Call Me.SendPropertyChanged("lCRTypeID")
            End If
        End Set
    End Property

#End Region

#Region "Column 8: szCRAccessoryNote [String]"

    <Column(Storage:="_szCRAccessoryNote", DbType:="VarChar(1024)")> _
    Public Property szCRAccessoryNote() As String
        Get
            Return Me._szCRAccessoryNote
        End Get
        Set(ByVal value As String)
            If (Not String.Equals(Me._szCRAccessoryNote, value)) Then

                Call Me.SendPropertyChanging()

                Me._szCRAccessoryNote = value

                Call Me.SendPropertyChanged("szCRAccessoryNote")
            End If
        End Set
    End Property

#End Region

#Region "Column 9: szCRConditionNote [String]"

    <Column(Storage:="_szCRConditionNote", DbType:="VarChar(1024)")> _
    Public Property szCRConditionNote() As String
        Get
            Return Me._szCRConditionNote
        End Get
        Set(ByVal value As String)
            If (Not String.Equals(Me._szCRConditionNote, value)) Then

                Call Me.SendPropertyChanging()

                Me._szCRConditionNote = value

                Call Me.SendPropertyChanged("szCRConditionNote")
            End If
        End Set
    End Property

#End Region

#Region "Column 10: lCREngineID [Int32]"

    <Column(Storage:="_lCREngineID", DbType:="Int")> _
    Public Property lCREngineID() As System.Nullable(Of Integer)
        Get
            Return Me._lCREngineID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCREngineID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCREngineID = value

                Call Me.SendPropertyChanged("lCREngineID")
            End If
        End Set
    End Property

#End Region

#Region "Column 11: szCREngineSize [String]"

    <Column(Storage:="_szCREngineSize", DbType:="VarChar(30)")> _
    Public Property szCREngineSize() As String
        Get
            Return Me._szCREngineSize
        End Get
        Set(ByVal value As String)
            If (Not String.Equals(Me._szCREngineSize, value)) Then

                Call Me.SendPropertyChanging()

                Me._szCREngineSize = value

                Call Me.SendPropertyChanged("szCREngineSize")
            End If
        End Set
    End Property

#End Region

#Region "Column 12: bytCRDamage [Byte]"

    <Column(Storage:="_bytCRDamage", DbType:="TinyInt")> _
    Public Property bytCRDamage() As System.Nullable(Of Byte)
        Get
            Return Me._bytCRDamage
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCRDamage.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCRDamage = value

                Call Me.SendPropertyChanged("bytCRDamage")
            End If
        End Set
    End Property

#End Region

#Region "Column 13: lCRGeneralConditionID [Int32]"

    <Column(Storage:="_lCRGeneralConditionID", DbType:="Int")> _
    Public Property lCRGeneralConditionID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRGeneralConditionID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRGeneralConditionID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRGeneralConditionID = value

                Call Me.SendPropertyChanged("lCRGeneralConditionID")
            End If
        End Set
    End Property

#End Region

#Region "Column 14: lCRGeneralMechanicalID [Int32]"

    <Column(Storage:="_lCRGeneralMechanicalID", DbType:="Int")> _
    Public Property lCRGeneralMechanicalID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRGeneralMechanicalID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRGeneralMechanicalID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRGeneralMechanicalID = value

                Call Me.SendPropertyChanged("lCRGeneralMechanicalID")
            End If
        End Set
    End Property

#End Region

#Region "Column 15: lCRBodyConditionTopPID [Int32]"

    <Column(Storage:="_lCRBodyConditionTopPID", DbType:="Int")> _
    Public Property lCRBodyConditionTopPID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionTopPID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionTopPID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionTopPID = value

                Call Me.SendPropertyChanged("lCRBodyConditionTopPID")
            End If
        End Set
    End Property

#End Region

#Region "Column 16: lCRBodyConditionTopMID [Int32]"

    <Column(Storage:="_lCRBodyConditionTopMID", DbType:="Int")> _
    Public Property lCRBodyConditionTopMID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionTopMID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionTopMID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionTopMID = value

                Call Me.SendPropertyChanged("lCRBodyConditionTopMID")
            End If
        End Set
    End Property

#End Region

#Region "Column 17: lCRBodyConditionHoodPID [Int32]"

    <Column(Storage:="_lCRBodyConditionHoodPID", DbType:="Int")> _
    Public Property lCRBodyConditionHoodPID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionHoodPID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionHoodPID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionHoodPID = value

                Call Me.SendPropertyChanged("lCRBodyConditionHoodPID")
            End If
        End Set
    End Property

#End Region

#Region "Column 18: lCRBodyConditionHoodMID [Int32]"

    <Column(Storage:="_lCRBodyConditionHoodMID", DbType:="Int")> _
    Public Property lCRBodyConditionHoodMID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionHoodMID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionHoodMID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionHoodMID = value

                Call Me.SendPropertyChanged("lCRBodyConditionHoodMID")
            End If
        End Set
    End Property

#End Region

#Region "Column 19: lCRBodyConditionGrillPID [Int32]"

    <Column(Storage:="_lCRBodyConditionGrillPID", DbType:="Int")> _
    Public Property lCRBodyConditionGrillPID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionGrillPID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionGrillPID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionGrillPID = value

                Call Me.SendPropertyChanged("lCRBodyConditionGrillPID")
            End If
        End Set
    End Property

#End Region

#Region "Column 20: lCRBodyConditionGrillMID [Int32]"

    <Column(Storage:="_lCRBodyConditionGrillMID", DbType:="Int")> _
    Public Property lCRBodyConditionGrillMID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionGrillMID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionGrillMID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionGrillMID = value

                Call Me.SendPropertyChanged("lCRBodyConditionGrillMID")
            End If
        End Set
    End Property

#End Region

#Region "Column 21: lCRBodyConditionFBumperPID [Int32]"

    <Column(Storage:="_lCRBodyConditionFBumperPID", DbType:="Int")> _
    Public Property lCRBodyConditionFBumperPID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionFBumperPID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionFBumperPID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionFBumperPID = value

                Call Me.SendPropertyChanged("lCRBodyConditionFBumperPID")
            End If
        End Set
    End Property

#End Region

#Region "Column 22: lCRBodyConditionFBumperMID [Int32]"

    <Column(Storage:="_lCRBodyConditionFBumperMID", DbType:="Int")> _
    Public Property lCRBodyConditionFBumperMID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionFBumperMID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionFBumperMID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionFBumperMID = value

                Call Me.SendPropertyChanged("lCRBodyConditionFBumperMID")
            End If
        End Set
    End Property

#End Region

#Region "Column 23: lCRBodyConditionLFFenderPID [Int32]"

    <Column(Storage:="_lCRBodyConditionLFFenderPID", DbType:="Int")> _
    Public Property lCRBodyConditionLFFenderPID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionLFFenderPID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionLFFenderPID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionLFFenderPID = value

                Call Me.SendPropertyChanged("lCRBodyConditionLFFenderPID")
            End If
        End Set
    End Property

#End Region

#Region "Column 24: lCRBodyConditionLFFenderMID [Int32]"

    <Column(Storage:="_lCRBodyConditionLFFenderMID", DbType:="Int")> _
    Public Property lCRBodyConditionLFFenderMID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionLFFenderMID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionLFFenderMID.Equals(Value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionLFFenderMID = value

                Call Me.SendPropertyChanged("lCRBodyConditionLFFenderMID")
            End If
        End Set
    End Property

#End Region

#Region "Column 25: lCRBodyConditionLFDoorPID [Int32]"

    <Column(Storage:="_lCRBodyConditionLFDoorPID", DbType:="Int")> _
    Public Property lCRBodyConditionLFDoorPID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionLFDoorPID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionLFDoorPID.Equals(Value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionLFDoorPID = value

                Call Me.SendPropertyChanged("lCRBodyConditionLFDoorPID")
            End If
        End Set
    End Property

#End Region

#Region "Column 26: lCRBodyConditionLFDoorMID [Int32]"

    <Column(Storage:="_lCRBodyConditionLFDoorMID", DbType:="Int")> _
    Public Property lCRBodyConditionLFDoorMID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionLFDoorMID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionLFDoorMID.Equals(Value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionLFDoorMID = value

                Call Me.SendPropertyChanged("lCRBodyConditionLFDoorMID")
            End If
        End Set
    End Property

#End Region

#Region "Column 27: lCRBodyConditionLRDoorPID [Int32]"

    <Column(Storage:="_lCRBodyConditionLRDoorPID", DbType:="Int")> _
    Public Property lCRBodyConditionLRDoorPID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionLRDoorPID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionLRDoorPID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionLRDoorPID = value

                Call Me.SendPropertyChanged("lCRBodyConditionLRDoorPID")
            End If
        End Set
    End Property

#End Region

#Region "Column 28: lCRBodyConditionLRDoorMID [Int32]"

    <Column(Storage:="_lCRBodyConditionLRDoorMID", DbType:="Int")> _
    Public Property lCRBodyConditionLRDoorMID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionLRDoorMID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionLRDoorMID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionLRDoorMID = value

                Call Me.SendPropertyChanged("lCRBodyConditionLRDoorMID")
            End If
        End Set
    End Property

#End Region

#Region "Column 29: lCRBodyConditionLRFenderPID [Int32]"

    <Column(Storage:="_lCRBodyConditionLRFenderPID", DbType:="Int")> _
    Public Property lCRBodyConditionLRFenderPID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionLRFenderPID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionLRFenderPID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionLRFenderPID = value

                Call Me.SendPropertyChanged("lCRBodyConditionLRFenderPID")
            End If
        End Set
    End Property

#End Region

#Region "Column 30: lCRBodyConditionLRFenderMID [Int32]"

    <Column(Storage:="_lCRBodyConditionLRFenderMID", DbType:="Int")> _
    Public Property lCRBodyConditionLRFenderMID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionLRFenderMID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionLRFenderMID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionLRFenderMID = value

                Call Me.SendPropertyChanged("lCRBodyConditionLRFenderMID")
            End If
        End Set
    End Property

#End Region

#Region "Column 31: lCRBodyConditionTrunkLidPID [Int32]"

    <Column(Storage:="_lCRBodyConditionTrunkLidPID", DbType:="Int")> _
    Public Property lCRBodyConditionTrunkLidPID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionTrunkLidPID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionTrunkLidPID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionTrunkLidPID = value

                Call Me.SendPropertyChanged("lCRBodyConditionTrunkLidPID")
            End If
        End Set
    End Property

#End Region

#Region "Column 32: lCRBodyConditionTrunkLidMID [Int32]"

    <Column(Storage:="_lCRBodyConditionTrunkLidMID", DbType:="Int")> _
    Public Property lCRBodyConditionTrunkLidMID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionTrunkLidMID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionTrunkLidMID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionTrunkLidMID = value

                Call Me.SendPropertyChanged("lCRBodyConditionTrunkLidMID")
            End If
        End Set
    End Property

#End Region

#Region "Column 33: lCRBodyConditionRBumperPID [Int32]"

    <Column(Storage:="_lCRBodyConditionRBumperPID", DbType:="Int")> _
    Public Property lCRBodyConditionRBumperPID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionRBumperPID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionRBumperPID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionRBumperPID = value

                Call Me.SendPropertyChanged("lCRBodyConditionRBumperPID")
            End If
        End Set
    End Property

#End Region

#Region "Column 34: lCRBodyConditionRBumperMID [Int32]"

    <Column(Storage:="_lCRBodyConditionRBumperMID", DbType:="Int")> _
    Public Property lCRBodyConditionRBumperMID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionRBumperMID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionRBumperMID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionRBumperMID = value

                Call Me.SendPropertyChanged("lCRBodyConditionRBumperMID")
            End If
        End Set
    End Property

#End Region

#Region "Column 35: lCRBodyConditionRRFenderPID [Int32]"

    <Column(Storage:="_lCRBodyConditionRRFenderPID", DbType:="Int")> _
    Public Property lCRBodyConditionRRFenderPID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionRRFenderPID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionRRFenderPID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionRRFenderPID = value

                Call Me.SendPropertyChanged("lCRBodyConditionRRFenderPID")
            End If
        End Set
    End Property

#End Region

#Region "Column 36: lCRBodyConditionRRFenderMID [Int32]"

    <Column(Storage:="_lCRBodyConditionRRFenderMID", DbType:="Int")> _
    Public Property lCRBodyConditionRRFenderMID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionRRFenderMID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionRRFenderMID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionRRFenderMID = value

                Call Me.SendPropertyChanged("lCRBodyConditionRRFenderMID")
            End If
        End Set
    End Property

#End Region

#Region "Column 37: lCRBodyConditionRRDoorPID [Int32]"

    <Column(Storage:="_lCRBodyConditionRRDoorPID", DbType:="Int")> _
    Public Property lCRBodyConditionRRDoorPID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionRRDoorPID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionRRDoorPID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionRRDoorPID = value

                Call Me.SendPropertyChanged("lCRBodyConditionRRDoorPID")
            End If
        End Set
    End Property

#End Region

#Region "Column 38: lCRBodyConditionRRDoorMID [Int32]"

    <Column(Storage:="_lCRBodyConditionRRDoorMID", DbType:="Int")> _
    Public Property lCRBodyConditionRRDoorMID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionRRDoorMID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionRRDoorMID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionRRDoorMID = value

                Call Me.SendPropertyChanged("lCRBodyConditionRRDoorMID")
            End If
        End Set
    End Property

#End Region

#Region "Column 39: lCRBodyConditionRFDoorPID [Int32]"

    <Column(Storage:="_lCRBodyConditionRFDoorPID", DbType:="Int")> _
    Public Property lCRBodyConditionRFDoorPID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionRFDoorPID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionRFDoorPID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionRFDoorPID = value

                Call Me.SendPropertyChanged("lCRBodyConditionRFDoorPID")
            End If
        End Set
    End Property

#End Region

#Region "Column 40: lCRBodyConditionRFDoorMID [Int32]"

    <Column(Storage:="_lCRBodyConditionRFDoorMID", DbType:="Int")> _
    Public Property lCRBodyConditionRFDoorMID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionRFDoorMID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionRFDoorMID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionRFDoorMID = value

                Call Me.SendPropertyChanged("lCRBodyConditionRFDoorMID")
            End If
        End Set
    End Property

#End Region

#Region "Column 41: lCRBodyConditionPaintID [Int32]"

    <Column(Storage:="_lCRBodyConditionPaintID", DbType:="Int")> _
    Public Property lCRBodyConditionPaintID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionPaintID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionPaintID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionPaintID = value

                Call Me.SendPropertyChanged("lCRBodyConditionPaintID")
            End If
        End Set
    End Property

#End Region

#Region "Column 42: lCRBodyConditionHeadLightsMID [Int32]"

    <Column(Storage:="_lCRBodyConditionHeadLightsMID", DbType:="Int")> _
    Public Property lCRBodyConditionHeadLightsMID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionHeadLightsMID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionHeadLightsMID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionHeadLightsMID = value

                Call Me.SendPropertyChanged("lCRBodyConditionHeadLightsMID")
            End If
        End Set
    End Property

#End Region

#Region "Column 43: lCRBodyConditionHeadLightsPID [Int32]"

    <Column(Storage:="_lCRBodyConditionHeadLightsPID", DbType:="Int")> _
    Public Property lCRBodyConditionHeadLightsPID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionHeadLightsPID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionHeadLightsPID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionHeadLightsPID = value

                Call Me.SendPropertyChanged("lCRBodyConditionHeadLightsPID")
            End If
        End Set
    End Property

#End Region

#Region "Column 44: lCRBodyConditionFSplashPanMID [Int32]"

    <Column(Storage:="_lCRBodyConditionFSplashPanMID", DbType:="Int")>
    Public Property lCRBodyConditionFSplashPanMID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionFSplashPanMID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionFSplashPanMID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionFSplashPanMID = value

                Call Me.SendPropertyChanged("lCRBodyConditionFSplashPanMID")
            End If
        End Set
    End Property

#End Region

#Region "Column 45: lCRBodyConditionFSplashPanPID [Int32]"

    <Column(Storage:="_lCRBodyConditionFSplashPanPID", DbType:="Int")>
    Public Property lCRBodyConditionFSplashPanPID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionFSplashPanPID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionFSplashPanPID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionFSplashPanPID = value

                Call Me.SendPropertyChanged("lCRBodyConditionFSplashPanPID")
            End If
        End Set
    End Property

#End Region

#Region "Column 46: lCRBodyConditionRSplashPanMID [Int32]"

    <Column(Storage:="_lCRBodyConditionRSplashPanMID", DbType:="Int")> _
    Public Property lCRBodyConditionRSplashPanMID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionRSplashPanMID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionRSplashPanMID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionRSplashPanMID = value

                Call Me.SendPropertyChanged("lCRBodyConditionRSplashPanMID")
            End If
        End Set
    End Property

#End Region

#Region "Column 47: lCRBodyConditionRSplashPanPID [Int32]"

    <Column(Storage:="_lCRBodyConditionRSplashPanPID", DbType:="Int")> _
    Public Property lCRBodyConditionRSplashPanPID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionRSplashPanPID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionRSplashPanPID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionRSplashPanPID = value

                Call Me.SendPropertyChanged("lCRBodyConditionRSplashPanPID")
            End If
        End Set
    End Property

#End Region

#Region "Column 48: lCRBodyConditionTailLightsPID [Int32]"

    <Column(Storage:="_lCRBodyConditionTailLightsPID", DbType:="Int")> _
    Public Property lCRBodyConditionTailLightsPID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionTailLightsPID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionTailLightsPID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionTailLightsPID = value

                Call Me.SendPropertyChanged("lCRBodyConditionTailLightsPID")
            End If
        End Set
    End Property

#End Region

#Region "Column 49: lCRBodyConditionTailLightsMID [Int32]"

    <Column(Storage:="_lCRBodyConditionTailLightsMID", DbType:="Int")> _
    Public Property lCRBodyConditionTailLightsMID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionTailLightsMID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionTailLightsMID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionTailLightsMID = value

                Call Me.SendPropertyChanged("lCRBodyConditionTailLightsMID")
            End If
        End Set
    End Property

#End Region

#Region "Column 50: lCRBodyConditionTailGateMID [Int32]"

    <Column(Storage:="_lCRBodyConditionTailGateMID", DbType:="Int")> _
    Public Property lCRBodyConditionTailGateMID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionTailGateMID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionTailGateMID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionTailGateMID = value

                Call Me.SendPropertyChanged("lCRBodyConditionTailGateMID")
            End If
        End Set
    End Property

#End Region

#Region "Column 51: lCRBodyConditionTailGatePID [Int32]"

    <Column(Storage:="_lCRBodyConditionTailGatePID", DbType:="Int")>
    Public Property lCRBodyConditionTailGatePID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionTailGatePID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionTailGatePID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionTailGatePID = value

                Call Me.SendPropertyChanged("lCRBodyConditionTailGatePID")
            End If
        End Set
    End Property

#End Region

#Region "Column 52: lCRBodyConditionPUPID [Int32]"

    <Column(Storage:="_lCRBodyConditionPUPID", DbType:="Int")> _
    Public Property lCRBodyConditionPUPID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionPUPID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionPUPID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionPUPID = value

                Call Me.SendPropertyChanged("lCRBodyConditionPUPID")
            End If
        End Set
    End Property

#End Region

#Region "Column 53: lCRBodyConditionPUMID [Int32]"

    <Column(Storage:="_lCRBodyConditionPUMID", DbType:="Int")> _
    Public Property lCRBodyConditionPUMID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionPUMID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionPUMID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionPUMID = value

                Call Me.SendPropertyChanged("lCRBodyConditionPUMID")
            End If
        End Set
    End Property

#End Region

#Region "Column 54: lCRBodyConditionRearDoorsMID [Int32]"

    <Column(Storage:="_lCRBodyConditionRearDoorsMID", DbType:="Int")> _
    Public Property lCRBodyConditionRearDoorsMID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionRearDoorsMID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionRearDoorsMID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionRearDoorsMID = value

                Call Me.SendPropertyChanged("lCRBodyConditionRearDoorsMID")
            End If
        End Set
    End Property

#End Region

#Region "Column 55: lCRBodyConditionRearDoorsPID [Int32]"

    <Column(Storage:="_lCRBodyConditionRearDoorsPID", DbType:="Int")> _
    Public Property lCRBodyConditionRearDoorsPID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionRearDoorsPID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionRearDoorsPID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionRearDoorsPID = value

                Call Me.SendPropertyChanged("lCRBodyConditionRearDoorsPID")
            End If
        End Set
    End Property

#End Region

#Region "Column 56: lCRBodyConditionRFFenderPID [Int32]"

    <Column(Storage:="_lCRBodyConditionRFFenderPID", DbType:="Int")> _
    Public Property lCRBodyConditionRFFenderPID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionRFFenderPID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionRFFenderPID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionRFFenderPID = value

                Call Me.SendPropertyChanged("lCRBodyConditionRFFenderPID")
            End If
        End Set
    End Property

#End Region

#Region "Column 57: lCRBodyConditionRFFenderMID [Int32]"

    <Column(Storage:="_lCRBodyConditionRFFenderMID", DbType:="Int")> _
    Public Property lCRBodyConditionRFFenderMID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRBodyConditionRFFenderMID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRBodyConditionRFFenderMID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRBodyConditionRFFenderMID = value

                Call Me.SendPropertyChanged("lCRBodyConditionRFFenderMID")
            End If
        End Set
    End Property

#End Region

#Region "Column 58: lCRTireConditionLFID [Int32]"

    <Column(Storage:="_lCRTireConditionLFID", DbType:="Int")> _
    Public Property lCRTireConditionLFID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRTireConditionLFID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRTireConditionLFID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRTireConditionLFID = value

                Call Me.SendPropertyChanged("lCRTireConditionLFID")
            End If
        End Set
    End Property

#End Region

#Region "Column 59: lCRTireConditionLRID [Int32]"

    <Column(Storage:="_lCRTireConditionLRID", DbType:="Int")> _
    Public Property lCRTireConditionLRID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRTireConditionLRID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRTireConditionLRID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRTireConditionLRID = value

                Call Me.SendPropertyChanged("lCRTireConditionLRID")
            End If
        End Set
    End Property

#End Region

#Region "Column 60: lCRTireConditionRRID [Int32]"

    <Column(Storage:="_lCRTireConditionRRID", DbType:="Int")> _
    Public Property lCRTireConditionRRID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRTireConditionRRID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRTireConditionRRID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRTireConditionRRID = value

                Call Me.SendPropertyChanged("lCRTireConditionRRID")
            End If
        End Set
    End Property

#End Region

#Region "Column 61: lCRTireConditionRFID [Int32]"

    <Column(Storage:="_lCRTireConditionRFID", DbType:="Int")> _
    Public Property lCRTireConditionRFID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRTireConditionRFID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRTireConditionRFID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRTireConditionRFID = value

                Call Me.SendPropertyChanged("lCRTireConditionRFID")
            End If
        End Set
    End Property

#End Region

#Region "Column 62: lCRTireConditionSpareID [Int32]"

    <Column(Storage:="_lCRTireConditionSpareID", DbType:="Int")> _
    Public Property lCRTireConditionSpareID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRTireConditionSpareID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRTireConditionSpareID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRTireConditionSpareID = value

                Call Me.SendPropertyChanged("lCRTireConditionSpareID")
            End If
        End Set
    End Property

#End Region

#Region "Column 63: lCRRimsConditionLFID [Int32]"

    <Column(Storage:="_lCRRimsConditionLFID", DbType:="Int")> _
    Public Property lCRRimsConditionLFID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRRimsConditionLFID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRRimsConditionLFID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRRimsConditionLFID = value

                Call Me.SendPropertyChanged("lCRRimsConditionLFID")
            End If
        End Set
    End Property

#End Region

#Region "Column 64: lCRRimsConditionLRID [Int32]"

    <Column(Storage:="_lCRRimsConditionLRID", DbType:="Int")> _
    Public Property lCRRimsConditionLRID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRRimsConditionLRID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRRimsConditionLRID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRRimsConditionLRID = value

                Call Me.SendPropertyChanged("lCRRimsConditionLRID")
            End If
        End Set
    End Property

#End Region

#Region "Column 65: lCRRimsConditionRFID [Int32]"

    <Column(Storage:="_lCRRimsConditionRFID", DbType:="Int")> _
    Public Property lCRRimsConditionRFID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRRimsConditionRFID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRRimsConditionRFID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRRimsConditionRFID = value

                Call Me.SendPropertyChanged("lCRRimsConditionRFID")
            End If
        End Set
    End Property

#End Region

#Region "Column 66: lCRRimsConditionRRID [Int32]"

    <Column(Storage:="_lCRRimsConditionRRID", DbType:="Int")> _
    Public Property lCRRimsConditionRRID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRRimsConditionRRID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRRimsConditionRRID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRRimsConditionRRID = value

                Call Me.SendPropertyChanged("lCRRimsConditionRRID")
            End If
        End Set
    End Property

#End Region

#Region "Column 67: lCRUpholsteryConditionInstPanelID [Int32]"

    <Column(Storage:="_lCRUpholsteryConditionInstPanelID", DbType:="Int")> _
    Public Property lCRUpholsteryConditionInstPanelID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRUpholsteryConditionInstPanelID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRUpholsteryConditionInstPanelID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRUpholsteryConditionInstPanelID = value

                Call Me.SendPropertyChanged("lCRUpholsteryConditionInstPanelID")
            End If
        End Set
    End Property

#End Region

#Region "Column 68: lCRUpholsteryConditionFseatsID [Int32]"

    <Column(Storage:="_lCRUpholsteryConditionFseatsID", DbType:="Int")> _
    Public Property lCRUpholsteryConditionFseatsID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRUpholsteryConditionFseatsID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRUpholsteryConditionFseatsID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRUpholsteryConditionFseatsID = value

                Call Me.SendPropertyChanged("lCRUpholsteryConditionFseatsID")
            End If
        End Set
    End Property

#End Region

#Region "Column 69: lCRUpholsteryConditionRseatsID [Int32]"

    <Column(Storage:="_lCRUpholsteryConditionRseatsID", DbType:="Int")> _
    Public Property lCRUpholsteryConditionRseatsID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRUpholsteryConditionRseatsID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRUpholsteryConditionRseatsID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRUpholsteryConditionRseatsID = value

                Call Me.SendPropertyChanged("lCRUpholsteryConditionRseatsID")
            End If
        End Set
    End Property

#End Region

#Region "Column 70: lCRUpholsteryConditionDoorPanelsID [Int32]"

    <Column(Storage:="_lCRUpholsteryConditionDoorPanelsID", DbType:="Int")> _
    Public Property lCRUpholsteryConditionDoorPanelsID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRUpholsteryConditionDoorPanelsID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRUpholsteryConditionDoorPanelsID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRUpholsteryConditionDoorPanelsID = value

                Call Me.SendPropertyChanged("lCRUpholsteryConditionDoorPanelsID")
            End If
        End Set
    End Property

#End Region

#Region "Column 71: lCRUpholsteryConditionMatCarpetID [Int32]"

    <Column(Storage:="_lCRUpholsteryConditionMatCarpetID", DbType:="Int")> _
    Public Property lCRUpholsteryConditionMatCarpetID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRUpholsteryConditionMatCarpetID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRUpholsteryConditionMatCarpetID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRUpholsteryConditionMatCarpetID = value

                Call Me.SendPropertyChanged("lCRUpholsteryConditionMatCarpetID")
            End If
        End Set
    End Property

#End Region

#Region "Column 72: lCRUpholsteryConditionHeadlinerID [Int32]"

    <Column(Storage:="_lCRUpholsteryConditionHeadlinerID", DbType:="Int")> _
    Public Property lCRUpholsteryConditionHeadlinerID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRUpholsteryConditionHeadlinerID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRUpholsteryConditionHeadlinerID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRUpholsteryConditionHeadlinerID = value

                Call Me.SendPropertyChanged("lCRUpholsteryConditionHeadlinerID")
            End If
        End Set
    End Property

#End Region

#Region "Column 73: lCRGlassConditionWindshieldID [Int32]"

    <Column(Storage:="_lCRGlassConditionWindshieldID", DbType:="Int")> _
    Public Property lCRGlassConditionWindshieldID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRGlassConditionWindshieldID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRGlassConditionWindshieldID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRGlassConditionWindshieldID = value

                Call Me.SendPropertyChanged("lCRGlassConditionWindshieldID")
            End If
        End Set
    End Property

#End Region

#Region "Column 74: lCRGlassConditionLFID [Int32]"

    <Column(Storage:="_lCRGlassConditionLFID", DbType:="Int")> _
    Public Property lCRGlassConditionLFID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRGlassConditionLFID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRGlassConditionLFID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRGlassConditionLFID = value

                Call Me.SendPropertyChanged("lCRGlassConditionLFID")
            End If
        End Set
    End Property

#End Region

#Region "Column 75: lCRGlassConditionLRID [Int32]"

    <Column(Storage:="_lCRGlassConditionLRID", DbType:="Int")> _
    Public Property lCRGlassConditionLRID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRGlassConditionLRID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRGlassConditionLRID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRGlassConditionLRID = value

                Call Me.SendPropertyChanged("lCRGlassConditionLRID")
            End If
        End Set
    End Property

#End Region

#Region "Column 76: lCRGlassConditionRearID [Int32]"

    <Column(Storage:="_lCRGlassConditionRearID", DbType:="Int")> _
    Public Property lCRGlassConditionRearID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRGlassConditionRearID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRGlassConditionRearID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRGlassConditionRearID = value

                Call Me.SendPropertyChanged("lCRGlassConditionRearID")
            End If
        End Set
    End Property

#End Region

#Region "Column 77: lCRGlassConditionRRID [Int32]"

    <Column(Storage:="_lCRGlassConditionRRID", DbType:="Int")> _
    Public Property lCRGlassConditionRRID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRGlassConditionRRID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRGlassConditionRRID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRGlassConditionRRID = value

                Call Me.SendPropertyChanged("lCRGlassConditionRRID")
            End If
        End Set
    End Property

#End Region

#Region "Column 78: lCRGlassConditionRFID [Int32]"

    <Column(Storage:="_lCRGlassConditionRFID", DbType:="Int")> _
    Public Property lCRGlassConditionRFID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRGlassConditionRFID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRGlassConditionRFID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRGlassConditionRFID = value

                Call Me.SendPropertyChanged("lCRGlassConditionRFID")
            End If
        End Set
    End Property

#End Region

#Region "Column 79: lCRGlassConditionLSideID [Int32]"

    <Column(Storage:="_lCRGlassConditionLSideID", DbType:="Int")> _
    Public Property lCRGlassConditionLSideID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRGlassConditionLSideID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRGlassConditionLSideID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRGlassConditionLSideID = value

                Call Me.SendPropertyChanged("lCRGlassConditionLSideID")
            End If
        End Set
    End Property

#End Region

#Region "Column 80: lCRGlassConditionRSideID [Int32]"

    <Column(Storage:="_lCRGlassConditionRSideID", DbType:="Int")> _
    Public Property lCRGlassConditionRSideID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRGlassConditionRSideID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRGlassConditionRSideID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRGlassConditionRSideID = value

                Call Me.SendPropertyChanged("lCRGlassConditionRSideID")
            End If
        End Set
    End Property

#End Region

#Region "Column 81: lCRMechanicalConditionEngineID [Int32]"

    <Column(Storage:="_lCRMechanicalConditionEngineID", DbType:="Int")> _
    Public Property lCRMechanicalConditionEngineID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRMechanicalConditionEngineID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRMechanicalConditionEngineID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRMechanicalConditionEngineID = value

                Call Me.SendPropertyChanged("lCRMechanicalConditionEngineID")
            End If
        End Set
    End Property

#End Region

#Region "Column 82: lCRMechanicalConditionTransmissionID [Int32]"

    <Column(Storage:="_lCRMechanicalConditionTransmissionID", DbType:="Int")> _
    Public Property lCRMechanicalConditionTransmissionID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRMechanicalConditionTransmissionID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRMechanicalConditionTransmissionID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRMechanicalConditionTransmissionID = value

                Call Me.SendPropertyChanged("lCRMechanicalConditionTransmissionID")
            End If
        End Set
    End Property

#End Region

#Region "Column 83: lCRMechanicalConditionClutchID [Int32]"

    <Column(Storage:="_lCRMechanicalConditionClutchID", DbType:="Int")> _
    Public Property lCRMechanicalConditionClutchID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRMechanicalConditionClutchID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRMechanicalConditionClutchID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRMechanicalConditionClutchID = value

                Call Me.SendPropertyChanged("lCRMechanicalConditionClutchID")
            End If
        End Set
    End Property

#End Region

#Region "Column 84: lCRMechanicalConditionFEnd [Int32]"

    <Column(Storage:="_lCRMechanicalConditionFEnd", DbType:="Int")> _
    Public Property lCRMechanicalConditionFEnd() As System.Nullable(Of Integer)
        Get
            Return Me._lCRMechanicalConditionFEnd
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRMechanicalConditionFEnd.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRMechanicalConditionFEnd = value

                Call Me.SendPropertyChanged("lCRMechanicalConditionFEnd")
            End If
        End Set
    End Property

#End Region

#Region "Column 85: lCRMechanicalConditionBatteryID [Int32]"

    <Column(Storage:="_lCRMechanicalConditionBatteryID", DbType:="Int")> _
    Public Property lCRMechanicalConditionBatteryID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRMechanicalConditionBatteryID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRMechanicalConditionBatteryID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRMechanicalConditionBatteryID = value

                Call Me.SendPropertyChanged("lCRMechanicalConditionBatteryID")
            End If
        End Set
    End Property

#End Region

#Region "Column 86: lCRMechanicalConditionBrakesID [Int32]"

    <Column(Storage:="_lCRMechanicalConditionBrakesID", DbType:="Int")> _
    Public Property lCRMechanicalConditionBrakesID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRMechanicalConditionBrakesID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRMechanicalConditionBrakesID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRMechanicalConditionBrakesID = value

                Call Me.SendPropertyChanged("lCRMechanicalConditionBrakesID")
            End If
        End Set
    End Property

#End Region

#Region "Column 87: lCRMechanicalConditionBEnd [Int32]"

    <Column(Storage:="_lCRMechanicalConditionBEnd", DbType:="Int")> _
    Public Property lCRMechanicalConditionBEnd() As System.Nullable(Of Integer)
        Get
            Return Me._lCRMechanicalConditionBEnd
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRMechanicalConditionBEnd.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRMechanicalConditionBEnd = value

                Call Me.SendPropertyChanged("lCRMechanicalConditionBEnd")
            End If
        End Set
    End Property

#End Region

#Region "Column 88: szCRCompletedBy [String]"

    <Column(Storage:="_szCRCompletedBy", DbType:="VarChar(50)")> _
    Public Property szCRCompletedBy() As String
        Get
            Return Me._szCRCompletedBy
        End Get
        Set(ByVal value As String)
            If (Not String.Equals(Me._szCRCompletedBy, value)) Then

                Call Me.SendPropertyChanging()

                Me._szCRCompletedBy = value

                Call Me.SendPropertyChanged("szCRCompletedBy")
            End If
        End Set
    End Property

#End Region

#Region "Column 89: lCRKeysTypeID [Int32]"

    <Column(Storage:="_lCRKeysTypeID", DbType:="Int")> _
    Public Property lCRKeysTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRKeysTypeID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Not Me._lCRKeysTypeID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._lCRKeysTypeID = value

                Call Me.SendPropertyChanged("lCRKeysTypeID")
            End If
        End Set
    End Property

#End Region

#Region "Column 90: bytCRJack [Byte]"

    <Column(Storage:="_bytCRJack", DbType:="TinyInt")> _
    Public Property bytCRJack() As System.Nullable(Of Byte)
        Get
            Return Me._bytCRJack
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCRJack.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCRJack = value

                Call Me.SendPropertyChanged("bytCRJack")
            End If
        End Set
    End Property

#End Region

#Region "Column 91: bytCRDual [Byte]"

    <Column(Storage:="_bytCRDual", DbType:="TinyInt")> _
    Public Property bytCRDual() As System.Nullable(Of Byte)
        Get
            Return Me._bytCRDual
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCRDual.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCRDual = value

                Call Me.SendPropertyChanged("bytCRDual")
            End If
        End Set
    End Property

#End Region

#Region "Column 92: bytCRMechanicalConditionEngineIntact [Byte]"

    <Column(Storage:="_bytCRMechanicalConditionEngineIntact", DbType:="TinyInt")> _
    Public Property bytCRMechanicalConditionEngineIntact() As System.Nullable(Of Byte)
        Get
            Return Me._bytCRMechanicalConditionEngineIntact
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCRMechanicalConditionEngineIntact.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCRMechanicalConditionEngineIntact = value

                Call Me.SendPropertyChanged("bytCRMechanicalConditionEngineIntact")
            End If
        End Set
    End Property

#End Region

#Region "Column 93: bytCRPersonalProperty [Byte]"

    <Column(Storage:="_bytCRPersonalProperty", DbType:="TinyInt")> _
    Public Property bytCRPersonalProperty() As System.Nullable(Of Byte)
        Get
            Return Me._bytCRPersonalProperty
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCRPersonalProperty.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCRPersonalProperty = value

                Call Me.SendPropertyChanged("bytCRPersonalProperty")
            End If
        End Set
    End Property

#End Region

#Region "Column 94: bytCREquipmentAC [Byte]"

    <Column(Storage:="_bytCREquipmentAC", DbType:="TinyInt")> _
    Public Property bytCREquipmentAC() As System.Nullable(Of Byte)
        Get
            Return Me._bytCREquipmentAC
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCREquipmentAC.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCREquipmentAC = value

                Call Me.SendPropertyChanged("bytCREquipmentAC")
            End If
        End Set
    End Property

#End Region

#Region "Column 95: bytCREquipmentCruise [Byte]"

    <Column(Storage:="_bytCREquipmentCruise", DbType:="TinyInt")> _
    Public Property bytCREquipmentCruise() As System.Nullable(Of Byte)
        Get
            Return Me._bytCREquipmentCruise
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCREquipmentCruise.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCREquipmentCruise = value

                Call Me.SendPropertyChanged("bytCREquipmentCruise")
            End If
        End Set
    End Property

#End Region

#Region "Column 96: bytCREquipmentManualTrans [Byte]"

    <Column(Storage:="_bytCREquipmentManualTrans", DbType:="TinyInt")> _
    Public Property bytCREquipmentManualTrans() As System.Nullable(Of Byte)
        Get
            Return Me._bytCREquipmentManualTrans
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCREquipmentManualTrans.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCREquipmentManualTrans = value

                Call Me.SendPropertyChanged("bytCREquipmentManualTrans")
            End If
        End Set
    End Property

#End Region

#Region "Column 97: bytCREquipmentAutoTrans [Byte]"

    <Column(Storage:="_bytCREquipmentAutoTrans", DbType:="TinyInt")> _
    Public Property bytCREquipmentAutoTrans() As System.Nullable(Of Byte)
        Get
            Return Me._bytCREquipmentAutoTrans
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCREquipmentAutoTrans.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCREquipmentAutoTrans = value

                Call Me.SendPropertyChanged("bytCREquipmentAutoTrans")
            End If
        End Set
    End Property

#End Region

#Region "Column 98: bytCREquipmentTilt [Byte]"

    <Column(Storage:="_bytCREquipmentTilt", DbType:="TinyInt")> _
    Public Property bytCREquipmentTilt() As System.Nullable(Of Byte)
        Get
            Return Me._bytCREquipmentTilt
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCREquipmentTilt.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCREquipmentTilt = value

                Call Me.SendPropertyChanged("bytCREquipmentTilt")
            End If
        End Set
    End Property

#End Region

#Region "Column 99: bytCREquipmentTowHitch [Byte]"

    <Column(Storage:="_bytCREquipmentTowHitch", DbType:="TinyInt")> _
    Public Property bytCREquipmentTowHitch() As System.Nullable(Of Byte)
        Get
            Return Me._bytCREquipmentTowHitch
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCREquipmentTowHitch.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCREquipmentTowHitch = value

                Call Me.SendPropertyChanged("bytCREquipmentTowHitch")
            End If
        End Set
    End Property

#End Region

#Region "Column 100: bytCREquipmentPowerWindows [Byte]"

    <Column(Storage:="_bytCREquipmentPowerWindows", DbType:="TinyInt")> _
    Public Property bytCREquipmentPowerWindows() As System.Nullable(Of Byte)
        Get
            Return Me._bytCREquipmentPowerWindows
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCREquipmentPowerWindows.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCREquipmentPowerWindows = value

                Call Me.SendPropertyChanged("bytCREquipmentPowerWindows")
            End If
        End Set
    End Property

#End Region

#Region "Column 101: bytCREquipmentAMFM [Byte]"

    <Column(Storage:="_bytCREquipmentAMFM", DbType:="TinyInt")> _
    Public Property bytCREquipmentAMFM() As System.Nullable(Of Byte)
        Get
            Return Me._bytCREquipmentAMFM
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCREquipmentAMFM.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCREquipmentAMFM = value

                Call Me.SendPropertyChanged("bytCREquipmentAMFM")
            End If
        End Set
    End Property

#End Region

#Region "Column 102: bytCREquipmentAMFMCass [Byte]"

    <Column(Storage:="_bytCREquipmentAMFMCass", DbType:="TinyInt")> _
    Public Property bytCREquipmentAMFMCass() As System.Nullable(Of Byte)
        Get
            Return Me._bytCREquipmentAMFMCass
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCREquipmentAMFMCass.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCREquipmentAMFMCass = value

                Call Me.SendPropertyChanged("bytCREquipmentAMFMCass")
            End If
        End Set
    End Property

#End Region

#Region "Column 103: bytCREquipmentAMFMCD [Byte]"

    <Column(Storage:="_bytCREquipmentAMFMCD", DbType:="TinyInt")> _
    Public Property bytCREquipmentAMFMCD() As System.Nullable(Of Byte)
        Get
            Return Me._bytCREquipmentAMFMCD
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCREquipmentAMFMCD.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCREquipmentAMFMCD = value

                Call Me.SendPropertyChanged("bytCREquipmentAMFMCD")
            End If
        End Set
    End Property

#End Region

#Region "Column 104: bytCREquipmentCDChanger [Byte]"

    <Column(Storage:="_bytCREquipmentCDChanger", DbType:="TinyInt")> _
    Public Property bytCREquipmentCDChanger() As System.Nullable(Of Byte)
        Get
            Return Me._bytCREquipmentCDChanger
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCREquipmentCDChanger.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCREquipmentCDChanger = value

                Call Me.SendPropertyChanged("bytCREquipmentCDChanger")
            End If
        End Set
    End Property

#End Region

#Region "Column 105: bytCREquipmentAfterMarketStereo [Byte]"

    <Column(Storage:="_bytCREquipmentAfterMarketStereo", DbType:="TinyInt")> _
    Public Property bytCREquipmentAfterMarketStereo() As System.Nullable(Of Byte)
        Get
            Return Me._bytCREquipmentAfterMarketStereo
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCREquipmentAfterMarketStereo.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCREquipmentAfterMarketStereo = value

                Call Me.SendPropertyChanged("bytCREquipmentAfterMarketStereo")
            End If
        End Set
    End Property

#End Region

#Region "Column 106: bytCREquipmentAmpSpeakers [Byte]"

    <Column(Storage:="_bytCREquipmentAmpSpeakers", DbType:="TinyInt")> _
    Public Property bytCREquipmentAmpSpeakers() As System.Nullable(Of Byte)
        Get
            Return Me._bytCREquipmentAmpSpeakers
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCREquipmentAmpSpeakers.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCREquipmentAmpSpeakers = value

                Call Me.SendPropertyChanged("bytCREquipmentAmpSpeakers")
            End If
        End Set
    End Property

#End Region

#Region "Column 107: bytCREquipmentDVD [Byte]"

    <Column(Storage:="_bytCREquipmentDVD", DbType:="TinyInt")> _
    Public Property bytCREquipmentDVD() As System.Nullable(Of Byte)
        Get
            Return Me._bytCREquipmentDVD
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCREquipmentDVD.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCREquipmentDVD = value

                Call Me.SendPropertyChanged("bytCREquipmentDVD")
            End If
        End Set
    End Property

#End Region

#Region "Column 108: bytCREquipmentNavigationalSystem [Byte]"

    <Column(Storage:="_bytCREquipmentNavigationalSystem", DbType:="TinyInt")> _
    Public Property bytCREquipmentNavigationalSystem() As System.Nullable(Of Byte)
        Get
            Return Me._bytCREquipmentNavigationalSystem
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCREquipmentNavigationalSystem.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCREquipmentNavigationalSystem = value

                Call Me.SendPropertyChanged("bytCREquipmentNavigationalSystem")
            End If
        End Set
    End Property

#End Region

#Region "Column 109: bytCREquipmentPowerLocks [Byte]"

    <Column(Storage:="_bytCREquipmentPowerLocks", DbType:="TinyInt")> _
    Public Property bytCREquipmentPowerLocks() As System.Nullable(Of Byte)
        Get
            Return Me._bytCREquipmentPowerLocks
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCREquipmentPowerLocks.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCREquipmentPowerLocks = value

                Call Me.SendPropertyChanged("bytCREquipmentPowerLocks")
            End If
        End Set
    End Property

#End Region

#Region "Column 110: bytCREquipmentPowerSeats [Byte]"

    <Column(Storage:="_bytCREquipmentPowerSeats", DbType:="TinyInt")> _
    Public Property bytCREquipmentPowerSeats() As System.Nullable(Of Byte)
        Get
            Return Me._bytCREquipmentPowerSeats
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCREquipmentPowerSeats.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCREquipmentPowerSeats = value

                Call Me.SendPropertyChanged("bytCREquipmentPowerSeats")
            End If
        End Set
    End Property

#End Region

#Region "Column 111: bytCREquipmentPowerMirrors [Byte]"

    <Column(Storage:="_bytCREquipmentPowerMirrors", DbType:="TinyInt")> _
    Public Property bytCREquipmentPowerMirrors() As System.Nullable(Of Byte)
        Get
            Return Me._bytCREquipmentPowerMirrors
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCREquipmentPowerMirrors.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCREquipmentPowerMirrors = value

                Call Me.SendPropertyChanged("bytCREquipmentPowerMirrors")
            End If
        End Set
    End Property

#End Region

#Region "Column 112: bytCREquipmentLeather [Byte]"

    <Column(Storage:="_bytCREquipmentLeather", DbType:="TinyInt")> _
    Public Property bytCREquipmentLeather() As System.Nullable(Of Byte)
        Get
            Return Me._bytCREquipmentLeather
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCREquipmentLeather.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCREquipmentLeather = value

                Call Me.SendPropertyChanged("bytCREquipmentLeather")
            End If
        End Set
    End Property

#End Region

#Region "Column 113: bytCREquipmentCloth [Byte]"

    <Column(Storage:="_bytCREquipmentCloth", DbType:="TinyInt")> _
    Public Property bytCREquipmentCloth() As System.Nullable(Of Byte)
        Get
            Return Me._bytCREquipmentCloth
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCREquipmentCloth.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCREquipmentCloth = value

                Call Me.SendPropertyChanged("bytCREquipmentCloth")
            End If
        End Set
    End Property

#End Region

#Region "Column 114: bytCREquipmentAfterMarketRims [Byte]"

    <Column(Storage:="_bytCREquipmentAfterMarketRims", DbType:="TinyInt")> _
    Public Property bytCREquipmentAfterMarketRims() As System.Nullable(Of Byte)
        Get
            Return Me._bytCREquipmentAfterMarketRims
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCREquipmentAfterMarketRims.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCREquipmentAfterMarketRims = value

                Call Me.SendPropertyChanged("bytCREquipmentAfterMarketRims")
            End If
        End Set
    End Property

#End Region

#Region "Column 115: bytCREquipmentAfterMarketTires [Byte]"

    <Column(Storage:="_bytCREquipmentAfterMarketTires", DbType:="TinyInt")> _
    Public Property bytCREquipmentAfterMarketTires() As System.Nullable(Of Byte)
        Get
            Return Me._bytCREquipmentAfterMarketTires
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCREquipmentAfterMarketTires.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCREquipmentAfterMarketTires = value

                Call Me.SendPropertyChanged("bytCREquipmentAfterMarketTires")
            End If
        End Set
    End Property

#End Region

#Region "Column 116: bytCREquipmentSunRoof [Byte]"

    <Column(Storage:="_bytCREquipmentSunRoof", DbType:="TinyInt")> _
    Public Property bytCREquipmentSunRoof() As System.Nullable(Of Byte)
        Get
            Return Me._bytCREquipmentSunRoof
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCREquipmentSunRoof.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCREquipmentSunRoof = value

                Call Me.SendPropertyChanged("bytCREquipmentSunRoof")
            End If
        End Set
    End Property

#End Region

#Region "Column 117: bytCREquipmentMoonRoof [Byte]"

    <Column(Storage:="_bytCREquipmentMoonRoof", DbType:="TinyInt")> _
    Public Property bytCREquipmentMoonRoof() As System.Nullable(Of Byte)
        Get
            Return Me._bytCREquipmentMoonRoof
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCREquipmentMoonRoof.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCREquipmentMoonRoof = value

                Call Me.SendPropertyChanged("bytCREquipmentMoonRoof")
            End If
        End Set
    End Property

#End Region

#Region "Column 118: iCREquipmentFloorMats [Int16]"

    <Column(Storage:="_iCREquipmentFloorMats", DbType:="SmallInt")> _
    Public Property iCREquipmentFloorMats() As System.Nullable(Of Short)
        Get
            Return Me._iCREquipmentFloorMats
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Not Me._iCREquipmentFloorMats.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._iCREquipmentFloorMats = value

                Call Me.SendPropertyChanged("iCREquipmentFloorMats")
            End If
        End Set
    End Property

#End Region

#Region "Column 119: bytCREquipmentRunningBoards [Byte]"

    <Column(Storage:="_bytCREquipmentRunningBoards", DbType:="TinyInt")> _
    Public Property bytCREquipmentRunningBoards() As System.Nullable(Of Byte)
        Get
            Return Me._bytCREquipmentRunningBoards
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCREquipmentRunningBoards.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCREquipmentRunningBoards = value

                Call Me.SendPropertyChanged("bytCREquipmentRunningBoards")
            End If
        End Set
    End Property

#End Region

#Region "Column 120: bytCREquipmentRoofRack [Byte]"

    <Column(Storage:="_bytCREquipmentRoofRack", DbType:="TinyInt")> _
    Public Property bytCREquipmentRoofRack() As System.Nullable(Of Byte)
        Get
            Return Me._bytCREquipmentRoofRack
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCREquipmentRoofRack.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCREquipmentRoofRack = value

                Call Me.SendPropertyChanged("bytCREquipmentRoofRack")
            End If
        End Set
    End Property

#End Region

#Region "Column 121: bytCREquipmentRearAir [Byte]"

    <Column(Storage:="_bytCREquipmentRearAir", DbType:="TinyInt")> _
    Public Property bytCREquipmentRearAir() As System.Nullable(Of Byte)
        Get
            Return Me._bytCREquipmentRearAir
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Not Me._bytCREquipmentRearAir.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._bytCREquipmentRearAir = value

                Call Me.SendPropertyChanged("bytCREquipmentRearAir")
            End If
        End Set
    End Property

#End Region

#Region "Column 122: dtLastSyncDate [DateTime]"

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Not Me._dtLastSyncDate.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._dtLastSyncDate = value

                Call Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

#End Region

#Region "Column 123: szInsertID [String]"

    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")> _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(ByVal value As String)
            If (Not String.Equals(Me._szInsertID, value)) Then

                Call Me.SendPropertyChanging()

                Me._szInsertID = value

                Call Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

#End Region

#Region "Column 124: dtInsertDate [DateTime]"

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Not Me._dtInsertDate.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._dtInsertDate = value

                Call Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

#End Region

#Region "Column 125: szLastUpdateID [String]"

    <Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set(ByVal value As String)
            If (Not String.Equals(Me._szLastUpdateID, value)) Then

                Call Me.SendPropertyChanging()

                Me._szLastUpdateID = value

                Call Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

#End Region

#Region "Column 126: dtLastUpdateDate [DateTime]"

    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Not Me._dtLastUpdateDate.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._dtLastUpdateDate = value

                Call Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

#End Region

#Region "Column 127: iConcurrencyID [Int16]"

    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Not Me._iConcurrencyID.Equals(value)) Then

                Call Me.SendPropertyChanging()

                Me._iConcurrencyID = value

                Call Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

#End Region

#Region "Column 128: imgCRCompletedBySignature [Binary]"

    <Column(Storage:="_imgCRCompletedBySignature", DbType:="Image", UpdateCheck:=UpdateCheck.Never)> _
    Public Property imgCRCompletedBySignature() As System.Data.Linq.Binary
        Get
            Return Me._imgCRCompletedBySignature
        End Get
        Set(ByVal value As System.Data.Linq.Binary)
            If (Not Object.Equals(Me._imgCRCompletedBySignature, value)) Then

                Call Me.SendPropertyChanging()

                Me._imgCRCompletedBySignature = value

                Call Me.SendPropertyChanged("imgCRCompletedBySignature")
            End If
        End Set
    End Property

#End Region

#Region "Column 129: msrepl_tran_version [Guid]"

    <Column(Storage:="_msrepl_tran_version", DbType:="UniqueIdentifier NOT NULL")> _
    Public Property msrepl_tran_version() As System.Guid
        Get
            Return Me._msrepl_tran_version
        End Get
        Set(ByVal value As System.Guid)
            If (Not (Me._msrepl_tran_version = value)) Then

                Call Me.SendPropertyChanging()

                Me._msrepl_tran_version = value

                Call Me.SendPropertyChanged("msrepl_tran_version")
            End If
        End Set
    End Property

#End Region

#Region "INotifyPropertyChanging Members and Events"
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
#End Region

#Region "INotifyPropertyChanged Members and Events"

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
#End Region

#Region "Methods"

    Protected Overridable Sub SendPropertyChanging()

        If (Not (Me.PropertyChangingEvent) Is Nothing) Then

            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)

        If (Not (Me.PropertyChangedEvent) Is Nothing) Then

            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

#End Region

End Class
