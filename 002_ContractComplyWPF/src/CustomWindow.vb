''' <summary>
''' Base of the client's own windows (message box, helper, company and column windows).
''' </summary>
Public Class CustomWindow
    Inherits Window

    Public Sub New()
    End Sub

    Public Sub New(pstrTitle As String)
        Title = pstrTitle
    End Sub

End Class
