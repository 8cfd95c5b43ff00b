' Carries a sign-in request: user name and password, the calling software package and device name,
' the module being signed into, a token-verification flag, a platform ID and an IP address string.
' No setter checks its value. ModuleID is typed by the Enums_SoltaZo.Modules enum, while
' PlatformID is a bare Integer with no such limit on its range.
Imports Common

Public Class Request_Authenticate

    Private strUsername As String
    Public Property UserName() As String
        Get
            Return strUsername
        End Get
        Set(ByVal value As String)
            strUsername = value
        End Set
    End Property

    Private strPassword As String
    Public Property Password() As String
        Get
            Return strPassword
        End Get
        Set(ByVal value As String)
            strPassword = value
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
    ''' Typed as Enums_SoltaZo.Modules; the serializer writes enum values by member
    ''' name, so a number outside the enum fails to serialize.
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
    ''' Nothing assigned to a Boolean gives False, so this flag reads False unless a caller sets it.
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

    Private intPlatformID As Integer
    Public Property PlatformID() As Integer
        Get
            Return intPlatformID
        End Get
        Set(ByVal value As Integer)
            intPlatformID = value
        End Set
    End Property

    ''' <summary>
    ''' The IP is free text with no format check, so an empty string or an IPv6 form is stored
    ''' unchanged.
    ''' </summary>
    Private strIP As String
    Public Property IP() As String
        Get
            Return strIP
        End Get
        Set(ByVal value As String)
            strIP = value
        End Set
    End Property

End Class
