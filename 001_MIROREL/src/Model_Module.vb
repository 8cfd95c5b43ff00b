''' <summary>
''' Carries one module's data as plain auto-properties with no behavior: numeric IDs and counts,
''' descriptive text, fee and date values kept as strings, disabled and activated flags, and a
''' nullable Details flag that can stay unset.
''' </summary>
Public Class Model_Module
    Public Property ModuleID As Integer
    Public Property ChargeType As Integer
    Public Property ChargeTypeName As String
    Public Property Title As String
    Public Property Description As String
    Public Property ToolTip As String
    Public Property URL As String
    Public Property Fees As String
    Public Property FeesDescription As String
    Public Property Disabled As Boolean
    Public Property Activated As Boolean
    Public Property ActivationDate As String
    Public Property RenewalDate As String
    Public Property TotalUsers As Integer
    Public Property TotalLocations As Integer
    Public Property SetupFees As String
    Public Property Details As Boolean?
End Class
