''' <summary>
''' Holds a module's setup values with no logic: charge and billing type codes, display text, fees
''' as a string, an allow-discount flag and two Int16 discount values.
''' </summary>
Public Class Model_ModuleSetup
    Public Property ModuleID As Integer
    Public Property ChargeType As Integer
    Public Property Title As String
    Public Property Description As String
    Public Property ToolTip As String
    Public Property URL As String
    Public Property Fees As String
    Public Property Disabled As Boolean
    Public Property AllowDiscount As Boolean
    Public Property AnnualDiscount As Int16
    Public Property SemiAnnualDiscount As Int16
    Public Property BillingType As Integer
End Class
