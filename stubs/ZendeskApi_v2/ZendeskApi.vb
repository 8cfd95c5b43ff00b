' Stands in for the ZendeskApi_v2 client library, which creates, reads and updates tickets on a
' Zendesk help desk over its REST API. Only the members MIROREL calls are here. No help desk is
' contacted: the tickets are kept in this process's memory, one store for every ZendeskApi made.
Imports ZendeskApi_v2.Models.Tickets

Public Class ZendeskApi

    Public Sub New(ByVal p_zendeskApiUrl As String, ByVal p_user As String, ByVal p_password As String)
        Tickets = New Requests.Tickets
    End Sub

    Public ReadOnly Property Tickets As Requests.Tickets

End Class

Namespace Requests

    Public Enum TicketSideLoadOptionsEnum
        None = 0
    End Enum

    Public Class Tickets

        Private Shared ReadOnly mobjStore As New Dictionary(Of Long, Ticket)

        Public Function CreateTicket(ByVal ticket As Ticket) As IndividualTicketResponse
            SyncLock mobjStore
                ticket.Id = mobjStore.Count + 1
                If ticket.Status Is Nothing Then ticket.Status = "new"
                ' The caller's own Ticket object is stored and handed back, so later changes to it
                ' alter the store; the library instead returns a new ticket read from the help
                ' desk's reply.
                mobjStore(ticket.Id) = ticket
                Return New IndividualTicketResponse With {.Ticket = ticket}
            End SyncLock
        End Function

        ''' <summary>
        ''' sideLoadOptions is ignored here; the library sends it to the help desk so related
        ''' records come back with the ticket.
        ''' </summary>
        Public Function GetTicket(ByVal id As Long, Optional ByVal sideLoadOptions As TicketSideLoadOptionsEnum = TicketSideLoadOptionsEnum.None) As IndividualTicketResponse
            SyncLock mobjStore
                If Not mobjStore.ContainsKey(id) Then Throw New KeyNotFoundException("Ticket " & id & " not found.")
                Return New IndividualTicketResponse With {.Ticket = mobjStore(id)}
            End SyncLock
        End Function

        ''' <summary>
        ''' Copies the fields the caller set onto the stored ticket; comment, when given, becomes its
        ''' latest comment.
        ''' </summary>
        Public Function UpdateTicket(ByVal ticket As Ticket, Optional ByVal comment As Comment = Nothing) As IndividualTicketResponse
            SyncLock mobjStore
                Dim objStored As Ticket = GetTicket(ticket.Id).Ticket
                With objStored
                    If ticket.Subject IsNot Nothing Then .Subject = ticket.Subject
                    If ticket.Priority IsNot Nothing Then .Priority = ticket.Priority
                    If ticket.Status IsNot Nothing Then .Status = ticket.Status
                    If ticket.Type IsNot Nothing Then .Type = ticket.Type
                    If ticket.Requester IsNot Nothing Then .Requester = ticket.Requester
                    If ticket.Tags IsNot Nothing Then .Tags = ticket.Tags
                    If ticket.Comment IsNot Nothing Then .Comment = ticket.Comment
                    If comment IsNot Nothing Then .Comment = comment
                End With
                Return New IndividualTicketResponse With {.Ticket = objStored}
            End SyncLock
        End Function

    End Class

End Namespace

Namespace Models.Tickets

    Public Class Ticket
        Public Property Id As Long
        Public Property Subject As String
        Public Property Priority As String
        Public Property Status As String
        Public Property Type As String
        Public Property Requester As Requester
        Public Property Comment As Comment
        Public Property Tags As IList(Of String)
    End Class

    Public Class Comment
        Public Property Body As String
    End Class

    Public Class Requester
        Public Property Name As String
    End Class

    Public Class IndividualTicketResponse
        Public Property Ticket As Ticket
    End Class

End Namespace

Namespace Models.Shared
    Public Class Attachment
    End Class
End Namespace

Namespace Models.Search
    Public Class SearchResults
    End Class
End Namespace
