Option Strict Off
Option Explicit On

<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidAgreementType")>  _
Public Class tblValidAgreementType_List
    Implements Global.System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private _lAgreementID As Integer
    
    Private _lAgreementUserType As Integer
    
    Private _lAgreementVersion As Integer
    
    Private _szAgreementURL As String
    
    Private _iSequence As Short
    
    Private _lInterfaceType As System.Nullable(Of Integer)
    
    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAgreementID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property lAgreementID() As Integer
        Get
            Return Me._lAgreementID
        End Get
        Set
            If ((Me._lAgreementID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lAgreementID = value
                Me.SendPropertyChanged("lAgreementID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAgreementUserType", DbType:="Int NOT NULL")>  _
    Public Property lAgreementUserType() As Integer
        Get
            Return Me._lAgreementUserType
        End Get
        Set
            If ((Me._lAgreementUserType = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lAgreementUserType = value
                Me.SendPropertyChanged("lAgreementUserType")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAgreementVersion", DbType:="Int NOT NULL")>  _
    Public Property lAgreementVersion() As Integer
        Get
            Return Me._lAgreementVersion
        End Get
        Set
            If ((Me._lAgreementVersion = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lAgreementVersion = value
                Me.SendPropertyChanged("lAgreementVersion")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAgreementURL", DbType:="VarChar(256) NOT NULL", CanBeNull:=false)>  _
    Public Property szAgreementURL() As String
        Get
            Return Me._szAgreementURL
        End Get
        Set
            If (String.Equals(Me._szAgreementURL, value) = false) Then
                Me.SendPropertyChanging
                Me._szAgreementURL = value
                Me.SendPropertyChanged("szAgreementURL")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>  _
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set
            If ((Me._iSequence = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lInterfaceType", DbType:="Int")>  _
    Public Property lInterfaceType() As System.Nullable(Of Integer)
        Get
            Return Me._lInterfaceType
        End Get
        Set
            If (Me._lInterfaceType.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lInterfaceType = value
                Me.SendPropertyChanged("lInterfaceType")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidAgreementType")>  _
Public Class tblValidAgreementType_All
    Implements Global.System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private _lAgreementID As Integer
    
    Private _lAgreementUserType As Integer
    
    Private _lAgreementVersion As Integer
    
    Private _szAgreementURL As String
    
    Private _iSequence As Short
    
    Private _dtLastSyncDate As System.Nullable(Of Date)
    
    Private _szInsertID As String
    
    Private _dtInsertDate As System.Nullable(Of Date)
    
    Private _szLastUpdateID As String
    
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    
    Private _iConcurrencyID As System.Nullable(Of Short)
    
    Private _lInterfaceType As System.Nullable(Of Integer)
    
    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAgreementID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property lAgreementID() As Integer
        Get
            Return Me._lAgreementID
        End Get
        Set
            If ((Me._lAgreementID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lAgreementID = value
                Me.SendPropertyChanged("lAgreementID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAgreementUserType", DbType:="Int NOT NULL")>  _
    Public Property lAgreementUserType() As Integer
        Get
            Return Me._lAgreementUserType
        End Get
        Set
            If ((Me._lAgreementUserType = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lAgreementUserType = value
                Me.SendPropertyChanged("lAgreementUserType")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAgreementVersion", DbType:="Int NOT NULL")>  _
    Public Property lAgreementVersion() As Integer
        Get
            Return Me._lAgreementVersion
        End Get
        Set
            If ((Me._lAgreementVersion = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lAgreementVersion = value
                Me.SendPropertyChanged("lAgreementVersion")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAgreementURL", DbType:="VarChar(256) NOT NULL", CanBeNull:=false)>  _
    Public Property szAgreementURL() As String
        Get
            Return Me._szAgreementURL
        End Get
        Set
            If (String.Equals(Me._szAgreementURL, value) = false) Then
                Me.SendPropertyChanging
                Me._szAgreementURL = value
                Me.SendPropertyChanged("szAgreementURL")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>  _
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set
            If ((Me._iSequence = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lInterfaceType", DbType:="Int")>  _
    Public Property lInterfaceType() As System.Nullable(Of Integer)
        Get
            Return Me._lInterfaceType
        End Get
        Set
            If (Me._lInterfaceType.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lInterfaceType = value
                Me.SendPropertyChanged("lInterfaceType")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class Feat_LenderDoNotUseList_DCDataContext
    Inherits Global.System.Data.Linq.DataContext
    
    Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource()
    
    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString3, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As Global.System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As String, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As Global.System.Data.IDbConnection, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    <Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.procLenderDoNotUseList")>  _
    Public Function procLenderDoNotUseList(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="IRepoClientCompanyID", DbType:="Int")> ByVal iRepoClientCompanyID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="DNU", DbType:="Bit")> ByVal dNU As System.Nullable(Of Boolean)) As Global.System.Data.Linq.ISingleResult(Of procLenderDoNotUseListResult)
        Dim result As Global.System.Data.Linq.IExecuteResult = Me.ExecuteMethodCall(Me, CType(Global.System.Reflection.MethodInfo.GetCurrentMethod,Global.System.Reflection.MethodInfo), iRepoClientCompanyID, dNU)
        Return CType(result.ReturnValue,Global.System.Data.Linq.ISingleResult(Of procLenderDoNotUseListResult))
    End Function
    
    <Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.procLenderDoNotUseList_Close")>  _
    Public Function procLenderDoNotUseList_Close(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="IRepoClientCompanyID", DbType:="Int")> ByVal iRepoClientCompanyID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="AgentCompanyID", DbType:="Int")> ByVal agentCompanyID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="LoginID", DbType:="VarChar(50)")> ByVal loginID As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="StatusCode", DbType:="Int")> ByRef statusCode As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="StatusMessage", DbType:="VarChar(1024)")> ByRef statusMessage As String) As Integer
        Dim result As Global.System.Data.Linq.IExecuteResult = Me.ExecuteMethodCall(Me, CType(Global.System.Reflection.MethodInfo.GetCurrentMethod,Global.System.Reflection.MethodInfo), iRepoClientCompanyID, agentCompanyID, loginID, statusCode, statusMessage)
        statusCode = CType(result.GetParameterValue(3),System.Nullable(Of Integer))
        statusMessage = CType(result.GetParameterValue(4),String)
        Return CType(result.ReturnValue,Integer)
    End Function
End Class

Public Class procLenderDoNotUseListResult
    
    Private _lAgentID As System.Nullable(Of Integer)
    
    Private _szAgentName As String
    
    Private _szAddress As String
    
    Private _lRCAgentDNUID As System.Nullable(Of Integer)
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAgentID", DbType:="Int")>  _
    Public Property lAgentID() As System.Nullable(Of Integer)
        Get
            Return Me._lAgentID
        End Get
        Set
            If (Me._lAgentID.Equals(value) = false) Then
                Me._lAgentID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAgentName", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)>  _
    Public Property szAgentName() As String
        Get
            Return Me._szAgentName
        End Get
        Set
            If (String.Equals(Me._szAgentName, value) = false) Then
                Me._szAgentName = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddress", DbType:="VarChar(115)")>  _
    Public Property szAddress() As String
        Get
            Return Me._szAddress
        End Get
        Set
            If (String.Equals(Me._szAddress, value) = false) Then
                Me._szAddress = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lRCAgentDNUID", DbType:="Int")>  _
    Public Property lRCAgentDNUID() As System.Nullable(Of Integer)
        Get
            Return Me._lRCAgentDNUID
        End Get
        Set
            If (Me._lRCAgentDNUID.Equals(value) = false) Then
                Me._lRCAgentDNUID = value
            End If
        End Set
    End Property
End Class

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class Feat_PasswordRestriction_DCDataContext
    Inherits Global.System.Data.Linq.DataContext
    
    Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource()
    
    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString3, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As Global.System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As String, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As Global.System.Data.IDbConnection, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public ReadOnly Property tblPasswordRestrictionMaster_Alls() As Global.System.Data.Linq.Table(Of tblPasswordRestrictionMaster_All)
        Get
            Return Me.GetTable(Of tblPasswordRestrictionMaster_All)
        End Get
    End Property
    
    Public ReadOnly Property tblValidPasswordOption_Alls() As Global.System.Data.Linq.Table(Of tblValidPasswordOption_All)
        Get
            Return Me.GetTable(Of tblValidPasswordOption_All)
        End Get
    End Property
    
    Public ReadOnly Property tblPasswordRestrictionDetail_Alls() As Global.System.Data.Linq.Table(Of tblPasswordRestrictionDetail_All)
        Get
            Return Me.GetTable(Of tblPasswordRestrictionDetail_All)
        End Get
    End Property
    
    Public ReadOnly Property ViewPasswordRestriction_Alls() As Global.System.Data.Linq.Table(Of ViewPasswordRestriction_All)
        Get
            Return Me.GetTable(Of ViewPasswordRestriction_All)
        End Get
    End Property
End Class
