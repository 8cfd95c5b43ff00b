Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions



<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ViewCertificationUserTest")>  _
Public Class ViewCertificationUserTest_All
    Private _lUsersID As Integer
    
    Private _lCompanyID As Nullable(Of Integer)
    
    Private _lCompanyLocationID As Nullable(Of Integer)
    
    Private _szLocationName As String
    
    Private _lUserTypeID As Integer
    
    Private _szFullName As String
    
    Private _bytUserDisabled As Nullable(Of Byte)
    
    Private _szEmailAddress As String
    
    Private _lCertificationUserTestID As Nullable(Of Integer)
    
    Private _lTestStatusID As Nullable(Of Integer)
    
    Private _lTestID As Nullable(Of Integer)
    
    Private _dtExpirationDate As Nullable(Of Date)
    
    Private _dtContinuedEducationDate As Nullable(Of Date)
    
    Private _dtNotificationDate As Nullable(Of Date)
    
    Private _szTestStatusName As String
    
    Private _szTestName As String
    
    Private _lTestCompanyID As Nullable(Of Integer)
    
    Private _szTestCompanyName As String
    
    Private _szEncDOB As String
    
    Private _szEncLastFour As String
    
    Private _dtLastUpdateDate As Nullable(Of Date)
    
    Private _dtInsertDate As Nullable(Of Date)
    
    Private _szInsertID As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUsersID", DbType:="Int NOT NULL")>  _
    Public Property lUsersID() As Integer
        Get
            Return Me._lUsersID
        End Get
        Set
            If ((Me._lUsersID = value)  _
                        = false) Then
                Me._lUsersID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyID", DbType:="Int")>  _
    Public Property lCompanyID() As Nullable(Of Integer)
        Get
            Return Me._lCompanyID
        End Get
        Set
            If (Me._lCompanyID.Equals(value) = false) Then
                Me._lCompanyID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLocationID", DbType:="Int")>  _
    Public Property lCompanyLocationID() As Nullable(Of Integer)
        Get
            Return Me._lCompanyLocationID
        End Get
        Set
            If (Me._lCompanyLocationID.Equals(value) = false) Then
                Me._lCompanyLocationID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLocationName", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)>  _
    Public Property szLocationName() As String
        Get
            Return Me._szLocationName
        End Get
        Set
            If (String.Equals(Me._szLocationName, value) = false) Then
                Me._szLocationName = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserTypeID", DbType:="Int NOT NULL")>  _
    Public Property lUserTypeID() As Integer
        Get
            Return Me._lUserTypeID
        End Get
        Set
            If ((Me._lUserTypeID = value)  _
                        = false) Then
                Me._lUserTypeID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFullName", DbType:="VarChar(100)")>  _
    Public Property szFullName() As String
        Get
            Return Me._szFullName
        End Get
        Set
            If (String.Equals(Me._szFullName, value) = false) Then
                Me._szFullName = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytUserDisabled", DbType:="TinyInt")>  _
    Public Property bytUserDisabled() As Nullable(Of Byte)
        Get
            Return Me._bytUserDisabled
        End Get
        Set
            If (Me._bytUserDisabled.Equals(value) = false) Then
                Me._bytUserDisabled = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEmailAddress", DbType:="VarChar(50)")>  _
    Public Property szEmailAddress() As String
        Get
            Return Me._szEmailAddress
        End Get
        Set
            If (String.Equals(Me._szEmailAddress, value) = false) Then
                Me._szEmailAddress = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCertificationUserTestID", DbType:="Int")>  _
    Public Property lCertificationUserTestID() As Nullable(Of Integer)
        Get
            Return Me._lCertificationUserTestID
        End Get
        Set
            If (Me._lCertificationUserTestID.Equals(value) = false) Then
                Me._lCertificationUserTestID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lTestStatusID", DbType:="Int")>  _
    Public Property lTestStatusID() As Nullable(Of Integer)
        Get
            Return Me._lTestStatusID
        End Get
        Set
            If (Me._lTestStatusID.Equals(value) = false) Then
                Me._lTestStatusID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lTestID", DbType:="Int")>  _
    Public Property lTestID() As Nullable(Of Integer)
        Get
            Return Me._lTestID
        End Get
        Set
            If (Me._lTestID.Equals(value) = false) Then
                Me._lTestID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtExpirationDate", DbType:="DateTime")>  _
    Public Property dtExpirationDate() As Nullable(Of Date)
        Get
            Return Me._dtExpirationDate
        End Get
        Set
            If (Me._dtExpirationDate.Equals(value) = false) Then
                Me._dtExpirationDate = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtContinuedEducationDate", DbType:="DateTime")>  _
    Public Property dtContinuedEducationDate() As Nullable(Of Date)
        Get
            Return Me._dtContinuedEducationDate
        End Get
        Set
            If (Me._dtContinuedEducationDate.Equals(value) = false) Then
                Me._dtContinuedEducationDate = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtNotificationDate", DbType:="DateTime")>  _
    Public Property dtNotificationDate() As Nullable(Of Date)
        Get
            Return Me._dtNotificationDate
        End Get
        Set
            If (Me._dtNotificationDate.Equals(value) = false) Then
                Me._dtNotificationDate = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szTestStatusName", DbType:="VarChar(50)")>  _
    Public Property szTestStatusName() As String
        Get
            Return Me._szTestStatusName
        End Get
        Set
            If (String.Equals(Me._szTestStatusName, value) = false) Then
                Me._szTestStatusName = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szTestName", DbType:="VarChar(50)")>  _
    Public Property szTestName() As String
        Get
            Return Me._szTestName
        End Get
        Set
            If (String.Equals(Me._szTestName, value) = false) Then
                Me._szTestName = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lTestCompanyID", DbType:="Int")>  _
    Public Property lTestCompanyID() As Nullable(Of Integer)
        Get
            Return Me._lTestCompanyID
        End Get
        Set
            If (Me._lTestCompanyID.Equals(value) = false) Then
                Me._lTestCompanyID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szTestCompanyName", DbType:="VarChar(50)")>  _
    Public Property szTestCompanyName() As String
        Get
            Return Me._szTestCompanyName
        End Get
        Set
            If (String.Equals(Me._szTestCompanyName, value) = false) Then
                Me._szTestCompanyName = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEncDOB", DbType:="VarChar(128)")>  _
    Public Property szEncDOB() As String
        Get
            Return Me._szEncDOB
        End Get
        Set
            If (String.Equals(Me._szEncDOB, value) = false) Then
                Me._szEncDOB = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEncLastFour", DbType:="VarChar(128)")>  _
    Public Property szEncLastFour() As String
        Get
            Return Me._szEncLastFour
        End Get
        Set
            If (String.Equals(Me._szEncLastFour, value) = false) Then
                Me._szEncLastFour = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
    Public Property dtLastUpdateDate() As Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set
            If (Me._dtLastUpdateDate.Equals(value) = false) Then
                Me._dtLastUpdateDate = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
    Public Property dtInsertDate() As Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set
            If (Me._dtInsertDate.Equals(value) = false) Then
                Me._dtInsertDate = value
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
                Me._szInsertID = value
            End If
        End Set
    End Property
End Class

Friend Class ViewCertificationUserTest_DCDataContext

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
    End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.viewMessagePermissions")>  _
Public Class viewMessagePermission
    Private _lMessagePermissionsID As Integer
    
    Private _lCompanyID As Integer
    
    Private _lCompanyLocationID As Integer
    
    Private _szMessageTypeName As String
    
    Private _szMessageObjectTypeName As String
    
    Private _szMessageObjectSubTypeName As String
    
    Private _szEmailAddress As String
    
    Private _bytSystemUseOnly As Nullable(Of Byte)
    
    Private _lMessageTypeID As Integer
    
    Private _lMessageObjectTypeID As Integer
    
    Private _lMessageObjectSubTypeID As Nullable(Of Integer)
    
    Private _lIncompleteTypeID As Nullable(Of Integer)
    
    Private _lhoursIncomplete As Nullable(Of Integer)
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lMessagePermissionsID", DbType:="Int NOT NULL")>  _
    Public Property lMessagePermissionsID() As Integer
        Get
            Return Me._lMessagePermissionsID
        End Get
        Set
            If ((Me._lMessagePermissionsID = value)  _
                        = false) Then
                Me._lMessagePermissionsID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyID", DbType:="Int NOT NULL")>  _
    Public Property lCompanyID() As Integer
        Get
            Return Me._lCompanyID
        End Get
        Set
            If ((Me._lCompanyID = value)  _
                        = false) Then
                Me._lCompanyID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLocationID", DbType:="Int NOT NULL")>  _
    Public Property lCompanyLocationID() As Integer
        Get
            Return Me._lCompanyLocationID
        End Get
        Set
            If ((Me._lCompanyLocationID = value)  _
                        = false) Then
                Me._lCompanyLocationID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMessageTypeName", DbType:="VarChar(50)")>  _
    Public Property szMessageTypeName() As String
        Get
            Return Me._szMessageTypeName
        End Get
        Set
            If (String.Equals(Me._szMessageTypeName, value) = false) Then
                Me._szMessageTypeName = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMessageObjectTypeName", DbType:="VarChar(50)")>  _
    Public Property szMessageObjectTypeName() As String
        Get
            Return Me._szMessageObjectTypeName
        End Get
        Set
            If (String.Equals(Me._szMessageObjectTypeName, value) = false) Then
                Me._szMessageObjectTypeName = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMessageObjectSubTypeName", DbType:="VarChar(50)")>  _
    Public Property szMessageObjectSubTypeName() As String
        Get
            Return Me._szMessageObjectSubTypeName
        End Get
        Set
            If (String.Equals(Me._szMessageObjectSubTypeName, value) = false) Then
                Me._szMessageObjectSubTypeName = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEmailAddress", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
    Public Property szEmailAddress() As String
        Get
            Return Me._szEmailAddress
        End Get
        Set
            If (String.Equals(Me._szEmailAddress, value) = false) Then
                Me._szEmailAddress = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytSystemUseOnly", DbType:="TinyInt")>  _
    Public Property bytSystemUseOnly() As Nullable(Of Byte)
        Get
            Return Me._bytSystemUseOnly
        End Get
        Set
            If (Me._bytSystemUseOnly.Equals(value) = false) Then
                Me._bytSystemUseOnly = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lMessageTypeID", DbType:="Int NOT NULL")>  _
    Public Property lMessageTypeID() As Integer
        Get
            Return Me._lMessageTypeID
        End Get
        Set
            If ((Me._lMessageTypeID = value)  _
                        = false) Then
                Me._lMessageTypeID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lMessageObjectTypeID", DbType:="Int NOT NULL")>  _
    Public Property lMessageObjectTypeID() As Integer
        Get
            Return Me._lMessageObjectTypeID
        End Get
        Set
            If ((Me._lMessageObjectTypeID = value)  _
                        = false) Then
                Me._lMessageObjectTypeID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lMessageObjectSubTypeID", DbType:="Int")>  _
    Public Property lMessageObjectSubTypeID() As Nullable(Of Integer)
        Get
            Return Me._lMessageObjectSubTypeID
        End Get
        Set
            If (Me._lMessageObjectSubTypeID.Equals(value) = false) Then
                Me._lMessageObjectSubTypeID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIncompleteTypeID", DbType:="Int")>  _
    Public Property lIncompleteTypeID() As Nullable(Of Integer)
        Get
            Return Me._lIncompleteTypeID
        End Get
        Set
            If (Me._lIncompleteTypeID.Equals(value) = false) Then
                Me._lIncompleteTypeID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lhoursIncomplete", DbType:="Int")>  _
    Public Property lhoursIncomplete() As Nullable(Of Integer)
        Get
            Return Me._lhoursIncomplete
        End Get
        Set
            If (Me._lhoursIncomplete.Equals(value) = false) Then
                Me._lhoursIncomplete = value
            End If
        End Set
    End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ViewModuleUserAccess")>  _
Public Class ViewModuleUserAccess_All
    Private _szFullName As String
    
    Private _lUserTypeID As Integer
    
    Private _szLocationName As String
    
    Private _szUserTypeName As String
    
    Private _szEmailAddress As String
    
    Private _bytUserDisabled As Nullable(Of Byte)
    
    Private _lModuleUserAccessID As Integer
    
    Private _lOCID As Integer
    
    Private _lOLID As Integer
    
    Private _lModuleUserID As Integer
    
    Private _szInsertID As String
    
    Private _dtInsertDate As Nullable(Of Date)
    
    Private _bytAccessDelete As Byte
    
    Private _lCompanyLocationID As Nullable(Of Integer)
    
    Private _lUserID As Integer
    
    Private _lModuleUserIntegrationStatusID As Nullable(Of Integer)
    
    Private _szModuleUserIntegrationStatusName As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFullName", DbType:="VarChar(100)")>  _
    Public Property szFullName() As String
        Get
            Return Me._szFullName
        End Get
        Set
            If (String.Equals(Me._szFullName, value) = false) Then
                Me._szFullName = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserTypeID", DbType:="Int NOT NULL")>  _
    Public Property lUserTypeID() As Integer
        Get
            Return Me._lUserTypeID
        End Get
        Set
            If ((Me._lUserTypeID = value)  _
                        = false) Then
                Me._lUserTypeID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLocationName", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)>  _
    Public Property szLocationName() As String
        Get
            Return Me._szLocationName
        End Get
        Set
            If (String.Equals(Me._szLocationName, value) = false) Then
                Me._szLocationName = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szUserTypeName", DbType:="VarChar(50)")>  _
    Public Property szUserTypeName() As String
        Get
            Return Me._szUserTypeName
        End Get
        Set
            If (String.Equals(Me._szUserTypeName, value) = false) Then
                Me._szUserTypeName = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEmailAddress", DbType:="VarChar(50)")>  _
    Public Property szEmailAddress() As String
        Get
            Return Me._szEmailAddress
        End Get
        Set
            If (String.Equals(Me._szEmailAddress, value) = false) Then
                Me._szEmailAddress = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytUserDisabled", DbType:="TinyInt")>  _
    Public Property bytUserDisabled() As Nullable(Of Byte)
        Get
            Return Me._bytUserDisabled
        End Get
        Set
            If (Me._bytUserDisabled.Equals(value) = false) Then
                Me._bytUserDisabled = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lModuleUserAccessID", DbType:="Int NOT NULL")>  _
    Public Property lModuleUserAccessID() As Integer
        Get
            Return Me._lModuleUserAccessID
        End Get
        Set
            If ((Me._lModuleUserAccessID = value)  _
                        = false) Then
                Me._lModuleUserAccessID = value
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
                Me._lOCID = value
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
                Me._lOLID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lModuleUserID", DbType:="Int NOT NULL")>  _
    Public Property lModuleUserID() As Integer
        Get
            Return Me._lModuleUserID
        End Get
        Set
            If ((Me._lModuleUserID = value)  _
                        = false) Then
                Me._lModuleUserID = value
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
                Me._szInsertID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
    Public Property dtInsertDate() As Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set
            If (Me._dtInsertDate.Equals(value) = false) Then
                Me._dtInsertDate = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytAccessDelete", DbType:="TinyInt NOT NULL")>  _
    Public Property bytAccessDelete() As Byte
        Get
            Return Me._bytAccessDelete
        End Get
        Set
            If ((Me._bytAccessDelete = value)  _
                        = false) Then
                Me._bytAccessDelete = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLocationID", DbType:="Int")>  _
    Public Property lCompanyLocationID() As Nullable(Of Integer)
        Get
            Return Me._lCompanyLocationID
        End Get
        Set
            If (Me._lCompanyLocationID.Equals(value) = false) Then
                Me._lCompanyLocationID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserID", DbType:="Int NOT NULL")>  _
    Public Property lUserID() As Integer
        Get
            Return Me._lUserID
        End Get
        Set
            If ((Me._lUserID = value)  _
                        = false) Then
                Me._lUserID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lModuleUserIntegrationStatusID", DbType:="Int")>  _
    Public Property lModuleUserIntegrationStatusID() As Nullable(Of Integer)
        Get
            Return Me._lModuleUserIntegrationStatusID
        End Get
        Set
            If (Me._lModuleUserIntegrationStatusID.Equals(value) = false) Then
                Me._lModuleUserIntegrationStatusID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szModuleUserIntegrationStatusName", DbType:="VarChar(50)")>  _
    Public Property szModuleUserIntegrationStatusName() As String
        Get
            Return Me._szModuleUserIntegrationStatusName
        End Get
        Set
            If (String.Equals(Me._szModuleUserIntegrationStatusName, value) = false) Then
                Me._szModuleUserIntegrationStatusName = value
            End If
        End Set
    End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.viewNewClientNote")>  _
Public Class viewNewClientNote
    Private _lOCID As Integer
    
    Private _sAssignmentID As String
    
    Private _lAssignmentIdentity As Integer
    
    Private _szAssignmentTypeName As String
    
    Private _OpenDate As Nullable(Of Date)
    
    Private _Debtor As String
    
    Private _Asset As String
    
    Private _szItem As String
    
    Private _szNote As String
    
    Private _NoteUser As String
    
    Private _NoteDate As Nullable(Of Date)
    
    Private _sNotificationID As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            If ((Me._lOCID = value)  _
                        = false) Then
                Me._lOCID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set
            If (String.Equals(Me._sAssignmentID, value) = false) Then
                Me._sAssignmentID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentIdentity", DbType:="Int NOT NULL")>  _
    Public Property lAssignmentIdentity() As Integer
        Get
            Return Me._lAssignmentIdentity
        End Get
        Set
            If ((Me._lAssignmentIdentity = value)  _
                        = false) Then
                Me._lAssignmentIdentity = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAssignmentTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
    Public Property szAssignmentTypeName() As String
        Get
            Return Me._szAssignmentTypeName
        End Get
        Set
            If (String.Equals(Me._szAssignmentTypeName, value) = false) Then
                Me._szAssignmentTypeName = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OpenDate", DbType:="DateTime")>  _
    Public Property OpenDate() As Nullable(Of Date)
        Get
            Return Me._OpenDate
        End Get
        Set
            If (Me._OpenDate.Equals(value) = false) Then
                Me._OpenDate = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Debtor", DbType:="VarChar(100)")>  _
    Public Property Debtor() As String
        Get
            Return Me._Debtor
        End Get
        Set
            If (String.Equals(Me._Debtor, value) = false) Then
                Me._Debtor = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Asset", DbType:="VarChar(132)")>  _
    Public Property Asset() As String
        Get
            Return Me._Asset
        End Get
        Set
            If (String.Equals(Me._Asset, value) = false) Then
                Me._Asset = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szItem", DbType:="VarChar(1024)")>  _
    Public Property szItem() As String
        Get
            Return Me._szItem
        End Get
        Set
            If (String.Equals(Me._szItem, value) = false) Then
                Me._szItem = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szNote", DbType:="VarChar(4096)")>  _
    Public Property szNote() As String
        Get
            Return Me._szNote
        End Get
        Set
            If (String.Equals(Me._szNote, value) = false) Then
                Me._szNote = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NoteUser", DbType:="VarChar(30)")>  _
    Public Property NoteUser() As String
        Get
            Return Me._NoteUser
        End Get
        Set
            If (String.Equals(Me._NoteUser, value) = false) Then
                Me._NoteUser = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NoteDate", DbType:="DateTime")>  _
    Public Property NoteDate() As Nullable(Of Date)
        Get
            Return Me._NoteDate
        End Get
        Set
            If (Me._NoteDate.Equals(value) = false) Then
                Me._NoteDate = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sNotificationID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
    Public Property sNotificationID() As String
        Get
            Return Me._sNotificationID
        End Get
        Set
            If (String.Equals(Me._sNotificationID, value) = false) Then
                Me._sNotificationID = value
            End If
        End Set
    End Property
End Class
