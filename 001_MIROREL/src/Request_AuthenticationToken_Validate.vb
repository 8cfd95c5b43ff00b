' Carries an authentication token and the module it is checked against.
Imports Common
Imports System.Runtime.Serialization

Public Class Request_AuthenticationToken_Validate

    Private strAuthenticationToken As String
    <DataMember()> _
    Public Property AuthenticationToken() As String
        Get
            Return strAuthenticationToken
        End Get
        Set(ByVal value As String)
            strAuthenticationToken = value
        End Set
    End Property

    ''' <summary>
    ''' Module is a Visual Basic keyword, so the property is named Module_; it holds an
    ''' Enums_SoltaZo.Modules value.
    ''' </summary>
    Private intModule As Enums_SoltaZo.Modules
    <DataMember()> _
    Public Property Module_() As Enums_SoltaZo.Modules
        Get
            Return intModule
        End Get
        Set(ByVal value As Enums_SoltaZo.Modules)
            intModule = value
        End Set
    End Property

End Class
