' Carries an admin authentication token and a target company ID, with the same client fields as
' Request_Authenticate: software package, device name, module and token-verification flag. It has
' none of that request's user name, password, platform ID or IP. Each property stores its value
' unchecked.
Imports Common

Public Class Request_Impersonate

    ''' <summary>
    ''' This is the admin's token rather than a user's, and the class holds no other credential.
    ''' </summary>
    Private strAdminAuthenticationToken As String
    Public Property AdminAuthenticationToken() As String
        Get
            Return strAdminAuthenticationToken
        End Get
        Set(ByVal value As String)
            strAdminAuthenticationToken = value
        End Set
    End Property

    Private intCompanyID As Integer
    Public Property CompanyID() As Integer
        Get
            Return intCompanyID
        End Get
        Set(ByVal value As Integer)
            intCompanyID = value
        End Set
    End Property

    Private strSoftwarePackageAndVersion As String
    Public Property SoftwarePackageAndVersion() As String
        Get
            Return strSoftwarePackageAndVersion
        End Get
        Set(ByVal value As String)
            strSoftwarePackageAndVersion = value
        End Set
    End Property

    Private strDeviceName As String
    Public Property DeviceName() As String
        Get
            Return strDeviceName
        End Get
        Set(ByVal value As String)
            strDeviceName = value
        End Set
    End Property

    ''' <summary>
    ''' Typed by Enums_SoltaZo.Modules, as in Request_Authenticate, so only named values can be
    ''' serialized.
    ''' </summary>
    Private intModuleID As Enums_SoltaZo.Modules
    Public Property ModuleID() As Enums_SoltaZo.Modules
        Get
            Return intModuleID
        End Get
        Set(ByVal value As Enums_SoltaZo.Modules)
            intModuleID = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning Nothing gives False, so this flag reads False unless set.
    ''' </summary>
    Private boolTokenVerification As Boolean = Nothing
    Public Property TokenVerification() As Boolean
        Get
            Return boolTokenVerification
        End Get
        Set(ByVal value As Boolean)
            boolTokenVerification = value
        End Set
    End Property

End Class
