' A data contract describing one client version: its build number, platform, active flag, message,
' install URL and display text. Each is a plain get/set property over a private field, with no
' checks.
Imports System.Runtime.Serialization

''' <summary>
''' Only members marked DataMember are serialized, so the property names, not the private field
''' names, are what appear in serialized data.
''' </summary>
<DataContract()>
Public Class Model_ClientVersion
#Region "Variables"
    ''' <summary>
    ''' Each private field backs exactly one property below and keeps its type's default value until
    ''' that property is set.
    ''' </summary>
    Dim strClientVersionID As String
    Dim strBuildNumber As String
    Dim intPlatformID As Integer
    Dim intActive As Integer
    Dim strMessage As String
    Dim strInstallURL As String
    Dim strDisplay As String
#End Region
#Region "Properties"
    <DataMember()>
    Public Property ClientVersionID() As String
        Get
            Return strClientVersionID
        End Get
        Set(ByVal value As String)
            strClientVersionID = value
        End Set
    End Property
    <DataMember()>
    Public Property BuildNumber() As String
        Get
            Return strBuildNumber
        End Get
        Set(ByVal value As String)
            strBuildNumber = value
        End Set
    End Property
    <DataMember()>
    Public Property PlatformID() As Integer
        Get
            Return intPlatformID
        End Get
        Set(ByVal value As Integer)
            intPlatformID = value
        End Set
    End Property
    ''' <summary>
    ''' Active is an Integer, so callers compare it with numbers rather than with True or False.
    ''' </summary>
    <DataMember()>
    Public Property Active() As Integer
        Get
            Return intActive
        End Get
        Set(ByVal value As Integer)
            intActive = value
        End Set
    End Property
    <DataMember()>
    Public Property Message() As String
        Get
            Return strMessage
        End Get
        Set(ByVal value As String)
            strMessage = value
        End Set
    End Property
    ''' <summary>
    ''' InstallURL is stored exactly as given, with no format check in the setter.
    ''' </summary>
    <DataMember()>
    Public Property InstallURL() As String
        Get
            Return strInstallURL
        End Get
        Set(ByVal value As String)
            strInstallURL = value
        End Set
    End Property

    <DataMember()>
    Public Property Display() As String
        Get
            Return strDisplay
        End Get
        Set(ByVal value As String)
            strDisplay = value
        End Set
    End Property
#End Region
#Region "Constructors"

#End Region

End Class
