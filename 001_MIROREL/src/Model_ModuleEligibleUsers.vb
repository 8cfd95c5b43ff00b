''' <summary>
''' Holds a user's name, email, user ID and company and location IDs, with no behavior.
''' </summary>
Public Class Model_ModuleEligibleUsers
    Public Property CompanyID As Integer
    Public Property CompanyLocationID As Integer
    Public Property FullName As String
    Public Property EmailAddress As String
    Public Property UserID As Integer
End Class
