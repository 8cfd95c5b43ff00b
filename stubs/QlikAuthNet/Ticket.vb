' Stands in for QlikAuthNet.Ticket, the Qlik Sense sign-in ticket client. The real TicketRequest asks
' the Qlik proxy at ProxyRestUri for a ticket for UserDirectory\UserId. This stand-in never contacts
' that address: it makes the ticket itself and keeps whom each ticket was made for.
Public Class Ticket

    ''' <summary>
    ''' Every ticket made here, with the UserDirectory\UserId it was made for.
    ''' </summary>
    Public Shared ReadOnly IssuedTickets As New Concurrent.ConcurrentDictionary(Of String, String)

    Public Property ProxyRestUri As String
    Public Property UserDirectory As String
    Public Property UserId As String

    ''' <summary>
    ''' Returns the query string that hands the ticket on, "qlikTicket=" and 16 random characters.
    ''' </summary>
    Public Function TicketRequest() As String
        If String.IsNullOrEmpty(UserDirectory) OrElse String.IsNullOrEmpty(UserId) Then
            Throw New InvalidOperationException("A ticket needs both UserDirectory and UserId.")
        End If
        Dim strTicket As String = Guid.NewGuid.ToString("N").Substring(0, 16)
        IssuedTickets(strTicket) = UserDirectory & "\" & UserId
        Return "qlikTicket=" & strTicket
    End Function

End Class
