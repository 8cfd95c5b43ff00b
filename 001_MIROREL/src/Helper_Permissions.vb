''' <summary>
''' Role IDs that the Logic classes look for in the token's comma-separated list of roles.
''' </summary>
Public Class Helper_Permissions

    ''' <summary>
    ''' Service location prices are kept on the company options, so this is the CompanyOptions role.
    ''' </summary>
    Public Shared ReadOnly CanManageServiceLocationPrices As String = CInt(Common.Enums_SoltaZo.RCRoles.CompanyOptions).ToString

End Class
