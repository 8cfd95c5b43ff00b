''' <summary>
''' Holds the connection string and, when built with the two-argument constructor, a verified
''' authentication token for version-control logic; the one-argument constructor leaves the token
''' Nothing.
''' </summary>
Public Class Logic_VersionControl
#Region "Variables"
    Protected mstrConnectionString As String
    Protected mobjLogic_VerifyAuthenticationToken As Logic_VerifyAuthenticationToken
#End Region
#Region "Constructors"
    Public Sub New(ByVal pstrConnectionString As String)
        mstrConnectionString = pstrConnectionString
    End Sub
    Public Sub New(ByVal pobjLogic_VerifyAuthenticationToken As Logic_VerifyAuthenticationToken, ByVal pstrConnectionString As String)
        mstrConnectionString = pstrConnectionString
        mobjLogic_VerifyAuthenticationToken = pobjLogic_VerifyAuthenticationToken
    End Sub
#End Region
End Class
