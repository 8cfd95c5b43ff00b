' Carries an authentication token with an edit mode and a module as a data contract; all three
' members are marked DataMember.
Imports Common
Imports System.Runtime.Serialization

<DataContract()> _
    Public Class Request_AuthenticationToken_Save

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
    ''' Both enum fields hold value 0 until set. DataContractSerializer writes enum values by member
    ''' name, so if an enum has no member equal to 0, an unset field cannot be serialized.
    ''' </summary>
    Private intEditMode As Enums_SoltaZo.EditMode
    <DataMember()> _
    Public Property EditMode() As Enums_SoltaZo.EditMode
        Get
            Return intEditMode
        End Get
        Set(ByVal value As Enums_SoltaZo.EditMode)
            intEditMode = value
        End Set
    End Property

    Private intModuleID As Enums_SoltaZo.Modules
    <DataMember()> _
    Public Property ModuleID() As Enums_SoltaZo.Modules
        Get
            Return intModuleID
        End Get
        Set(ByVal value As Enums_SoltaZo.Modules)
            intModuleID = value
        End Set
    End Property

End Class
