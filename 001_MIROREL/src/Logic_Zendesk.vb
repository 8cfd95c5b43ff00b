Imports ZendeskApi_v2.Models
Imports System.Web.Mail.SmtpMail
Imports System.Net.Mime
Imports System.Data.SqlClient
Imports System.Text
Imports System.Runtime.Serialization
Imports Twilio.Api
Imports HelperLibrary


''' <summary>
''' Creates or updates a Zendesk ticket for an error report; fn_Z_CreateTicket copies the request
''' into the fields below, and the private methods read and overwrite those fields, so the fields
''' carry each call's data between methods rather than parameters.
''' </summary>
Public Class Logic_Zendesk

    ' Class wide field. Connection string from Web.Config
    Protected mstrConnectionString As String

    'Error Handling
    Protected msbErrorMessage As StringBuilder = New StringBuilder
    ''' <summary>
    ''' mstrErrorSubject and mstrErrorMessage become the ticket subject and comment body, and are
    ''' also reused as the subject and text of error log entries.
    ''' </summary>
    Protected mstrErrorSubject As String = ""
    Protected mstrErrorMessage As String = ""
    ''' <summary>
    ''' Source and log names passed with every error logged by this class.
    ''' </summary>
    Protected mstrLogSource As String = "Zendesk Ticketing"
    Protected mstrLogName As String = "Zendesk"
    Protected mstrRequesterName As String = ""
    Protected mstrClientTag As String = ""
    Protected mstrErrorSeverity As String = ""
    ''' <summary>
    ''' Zero means no existing ticket; otherwise it names a ticket to comment on, and the processing
    ''' methods replace it with the ID Zendesk returns.
    ''' </summary>
    Protected mintTicketID As Long

    'Global Service and Objects for the Class
    Protected mobjRT As ZendeskApi_v2.ZendeskApi = New ZendeskApi_v2.ZendeskApi(My.Settings.ZendeskPath, My.Settings.ZendeskUser, My.Settings.ZendeskPassword)
    Protected mobjTicket As ZendeskApi_v2.Models.Tickets.Ticket = New ZendeskApi_v2.Models.Tickets.Ticket
    Protected mobjTicketComment As ZendeskApi_v2.Models.Tickets.Comment = New ZendeskApi_v2.Models.Tickets.Comment
    Protected mobjTicketAttachment As ZendeskApi_v2.Models.Shared.Attachment = New ZendeskApi_v2.Models.Shared.Attachment
    Protected mobjTags As List(Of String) = New List(Of String)
    Protected mobjCollaboratorEmails As List(Of String) = New List(Of String)
    Protected mobjTicketResponse As ZendeskApi_v2.Models.Tickets.IndividualTicketResponse = New ZendeskApi_v2.Models.Tickets.IndividualTicketResponse
    Protected mobjRequester As ZendeskApi_v2.Models.Tickets.Requester = New ZendeskApi_v2.Models.Tickets.Requester
    Protected mobjSearchResult As ZendeskApi_v2.Models.Search.SearchResults = New ZendeskApi_v2.Models.Search.SearchResults

    ''' <summary>
    ''' One result object per instance, returned by every fn_Z_CreateTicket call on it.
    ''' </summary>
    Private mobjResult_fn_Z_Create_Ticket As Result_fn_Z_Create_Ticket = New Result_fn_Z_Create_Ticket

    ' Constructor 
    Public Sub New(ByVal pstrConnectionString As String)
        mstrConnectionString = pstrConnectionString
    End Sub

    ''' <summary>
    ''' Catches exceptions from ticket processing itself and returns the result object instead of
    ''' rethrowing; StatusCode is set to 1 only when processing succeeds, and on a first failing
    ''' call it stays at 0 with TicketID 0.
    ''' </summary>
    Public Function fn_Z_CreateTicket(pobjRequest_fn_Z_Create_Ticket As Request_fn_Z_Create_Ticket) As Result_fn_Z_Create_Ticket

        Try

            'Fill in Ticket Information
            mstrErrorSubject = pobjRequest_fn_Z_Create_Ticket.ErrorSubject
            mstrErrorMessage = pobjRequest_fn_Z_Create_Ticket.ErrorMessage
            mstrRequesterName = pobjRequest_fn_Z_Create_Ticket.RequesterName
            mstrClientTag = pobjRequest_fn_Z_Create_Ticket.ClientTag
            mstrErrorSeverity = pobjRequest_fn_Z_Create_Ticket.ErrorSeverity
            ' A request TicketID of 0 asks for a new ticket; any other value is fetched and either
            ' commented on or, if closed or solved, replaced by a new ticket.
            mintTicketID = pobjRequest_fn_Z_Create_Ticket.TicketID

            'Process Zendesk Ticket
            mobjResult_fn_Z_Create_Ticket.TicketID = CInt(fn_Z_Ticket_Processing())

            ' Reached only if processing did not throw; the returned ID passes through CInt, so
            ' IDs above 2,147,483,647 raise OverflowException and go to the catch instead.
            mobjResult_fn_Z_Create_Ticket.StatusCode = 1

            mobjResult_fn_Z_Create_Ticket.StatusMessage = ""

        Catch ex As Exception
            ' Inner methods log and rethrow, so a failure inside fn_Z_Ticket_Add is logged there,
            ' again in fn_Z_Ticket_Processing and once more here; msbErrorMessage is appended at
            ' each level, so this entry carries all three blocks.
            Dim objErrorHandler As New Logic_ErrorHandler(mstrConnectionString)
            Dim objRequest_fn_EH_Log_Error_Message = New Logic_ErrorHandler.Request_fn_EH_Log_Error_Message
            Dim objResult_fn_EH_Log_Error_Message = New Logic_ErrorHandler.Result_fn_EH_Log_Error_Message
            objRequest_fn_EH_Log_Error_Message.ErrorSubject = mstrErrorSubject
            objRequest_fn_EH_Log_Error_Message.LogSource = mstrLogSource
            objRequest_fn_EH_Log_Error_Message.Logname = mstrLogName
            objRequest_fn_EH_Log_Error_Message.CreateLog = True

            msbErrorMessage.Append("Message Send Error.  " & vbNewLine)
            msbErrorMessage.Append("Could not send Message Error.  " & vbNewLine)
            msbErrorMessage.Append(vbNewLine & ex.Message)
            mstrErrorMessage = msbErrorMessage.ToString
            objRequest_fn_EH_Log_Error_Message.ErrorMessage = mstrErrorMessage

            'Log Error Message
            objErrorHandler.LogErrorMessage(objRequest_fn_EH_Log_Error_Message)

        End Try

        Return mobjResult_fn_Z_Create_Ticket

    End Function

    ''' <summary>
    ''' Chooses between creating and updating from mintTicketID and the existing ticket's status,
    ''' and returns mintTicketID, which both helper methods overwrite with the ID from the Zendesk
    ''' response.
    ''' </summary>
    Private Function fn_Z_Ticket_Processing() As Long
        Try
            If mintTicketID = 0 Then
                mintTicketID = fn_Z_Ticket_Add()
            Else
                ' No side-loaded data is requested; only the ticket's status is used below.
                mobjTicketResponse = mobjRT.Tickets.GetTicket(mintTicketID, ZendeskApi_v2.Requests.TicketSideLoadOptionsEnum.None)
                ' Status is compared with lowercase closed and solved; such a ticket is not
                ' reopened, a new ticket is created and its ID replaces the requested one, e.g.
                ' requested 42 is solved, so new ticket 57 is returned.
                If mobjTicketResponse.Ticket.Status = "closed" Or mobjTicketResponse.Ticket.Status = "solved" Then
                    mintTicketID = fn_Z_Ticket_Add()
                Else
                    fn_Z_Ticket_Update()
                End If
            End If

        Catch ex As Exception
            'LOG EXCEPTION
            Dim objErrorHandler As New Logic_ErrorHandler(mstrConnectionString)
            Dim objRequest_fn_EH_Log_Error_Message = New Logic_ErrorHandler.Request_fn_EH_Log_Error_Message
            Dim objResult_fn_EH_Log_Error_Message = New Logic_ErrorHandler.Result_fn_EH_Log_Error_Message
            objRequest_fn_EH_Log_Error_Message.ErrorSubject = mstrErrorSubject
            objRequest_fn_EH_Log_Error_Message.LogSource = mstrLogSource
            objRequest_fn_EH_Log_Error_Message.Logname = mstrLogName
            objRequest_fn_EH_Log_Error_Message.CreateLog = True

            msbErrorMessage.Append("Message Send Error.  " & vbNewLine)
            msbErrorMessage.Append("Could not Process Zendesk Ticket Error.  " & vbNewLine)
            msbErrorMessage.Append(vbNewLine & ex.Message)
            mstrErrorMessage = msbErrorMessage.ToString
            objRequest_fn_EH_Log_Error_Message.ErrorMessage = mstrErrorMessage

            'Process Error - Log Error Message
            objErrorHandler.LogErrorMessage(objRequest_fn_EH_Log_Error_Message)
            ' Throw without an argument keeps the original stack trace for the caller's catch.
            Throw
        End Try

        Return mintTicketID
    End Function

    ''' <summary>
    ''' Resets every per-ticket field first so nothing from an earlier call on this instance carries
    ''' into the new ticket, then creates a ticket of type problem with status new and tags
    ''' servicemonitor plus the client tag.
    ''' </summary>
    Private Function fn_Z_Ticket_Add() As Long

        Try

            'Instantiate Objects
            mobjTicket = New ZendeskApi_v2.Models.Tickets.Ticket
            mobjTicketComment = New ZendeskApi_v2.Models.Tickets.Comment
            mobjTicketAttachment = New ZendeskApi_v2.Models.Shared.Attachment
            mobjTags = New List(Of String)
            mobjCollaboratorEmails = New List(Of String)
            mobjTicketResponse = New ZendeskApi_v2.Models.Tickets.IndividualTicketResponse
            mobjRequester = New ZendeskApi_v2.Models.Tickets.Requester

            ' The requester is identified by name alone.
            mobjRequester.Name = mstrRequesterName

            mobjTicket.Requester = mobjRequester
            mobjTicketComment.Body = mstrErrorMessage
            mobjTicket.Subject = mstrErrorSubject
            mobjTicket.Comment = mobjTicketComment
            ' The severity string is passed through unchanged as the Zendesk priority, so callers
            ' must send a priority value Zendesk accepts.
            mobjTicket.Priority = mstrErrorSeverity
            mobjTicket.Status = "new"

            mobjTags.Add("servicemonitor")
            mobjTags.Add(mstrClientTag)

            mobjTicket.Tags = mobjTags
            mobjTicket.Type = "problem"

            mobjTicketResponse = mobjRT.Tickets.CreateTicket(mobjTicket)

            ' The new ID is narrowed with CInt, so an ID above Integer.MaxValue throws
            ' OverflowException and takes the catch path.
            mintTicketID = CInt(mobjTicketResponse.Ticket.Id)

        Catch ex As Exception

            'LOG EXCEPTION
            Dim objErrorHandler As New Logic_ErrorHandler(mstrConnectionString)
            Dim objRequest_fn_EH_Log_Error_Message = New Logic_ErrorHandler.Request_fn_EH_Log_Error_Message
            Dim objResult_fn_EH_Log_Error_Message = New Logic_ErrorHandler.Result_fn_EH_Log_Error_Message
            objRequest_fn_EH_Log_Error_Message.ErrorSubject = mstrErrorSubject
            objRequest_fn_EH_Log_Error_Message.LogSource = mstrLogSource
            objRequest_fn_EH_Log_Error_Message.Logname = mstrLogName
            objRequest_fn_EH_Log_Error_Message.CreateLog = True

            msbErrorMessage.Append("Message Send Error.  " & vbNewLine)
            msbErrorMessage.Append("Could not Process Zendesk Ticket Error.  " & vbNewLine)
            msbErrorMessage.Append(vbNewLine & ex.Message)
            mstrErrorMessage = msbErrorMessage.ToString
            objRequest_fn_EH_Log_Error_Message.ErrorMessage = mstrErrorMessage

            'Process Error
            objErrorHandler.LogErrorMessage(objRequest_fn_EH_Log_Error_Message)
            ' Sets the field to 0 before rethrowing, so the requested ticket ID is no longer held
            ' after a failed create.
            mintTicketID = Nothing
            Throw

        End Try

        Return mintTicketID

    End Function

    ''' <summary>
    ''' Adds a comment to the open ticket mintTicketID; only Id, requester, comment and tags are set
    ''' on the outgoing ticket object, while subject, priority, status and type stay unset.
    ''' </summary>
    Private Sub fn_Z_Ticket_Update()

        Try

            ' Replaces the shared client with one newly built from the same settings before the
            ' update call.
            mobjRT = New ZendeskApi_v2.ZendeskApi(My.Settings.ZendeskPath, My.Settings.ZendeskUser, My.Settings.ZendeskPassword)

            mobjTicket = New ZendeskApi_v2.Models.Tickets.Ticket
            mobjTicketComment = New ZendeskApi_v2.Models.Tickets.Comment
            mobjTags = New List(Of String)
            mobjTicketResponse = New ZendeskApi_v2.Models.Tickets.IndividualTicketResponse
            mobjRequester = New ZendeskApi_v2.Models.Tickets.Requester

            mobjRequester.Name = mstrRequesterName

            mobjTicket.Requester = mobjRequester
            mobjTicketComment.Body = mstrErrorMessage
            mobjTicket.Id = mintTicketID

            mobjTags.Add("serviceMonitor")
            mobjTags.Add(mstrClientTag)

            mobjTicket.Tags = mobjTags
            mobjTicket.Comment = mobjTicketComment

            mobjTicketResponse = mobjRT.Tickets.UpdateTicket(mobjTicket, Nothing)

            ' The ID from the update response is written back to mintTicketID, which
            ' fn_Z_Ticket_Processing returns.
            mintTicketID = CInt(mobjTicketResponse.Ticket.Id)

        Catch ex As Exception
            Dim objErrorHandler As New Logic_ErrorHandler(mstrConnectionString)
            Dim objRequest_fn_EH_Log_Error_Message = New Logic_ErrorHandler.Request_fn_EH_Log_Error_Message
            Dim objResult_fn_EH_Log_Error_Message = New Logic_ErrorHandler.Result_fn_EH_Log_Error_Message
            objRequest_fn_EH_Log_Error_Message.ErrorSubject = mstrErrorSubject
            objRequest_fn_EH_Log_Error_Message.LogSource = mstrLogSource
            objRequest_fn_EH_Log_Error_Message.Logname = mstrLogName
            objRequest_fn_EH_Log_Error_Message.CreateLog = True

            msbErrorMessage.Append("Message Send Error.  " & vbNewLine)
            msbErrorMessage.Append("Could not Process Zendesk Ticket Error.  " & vbNewLine)
            msbErrorMessage.Append(vbNewLine & ex.Message)
            mstrErrorMessage = msbErrorMessage.ToString
            objRequest_fn_EH_Log_Error_Message.ErrorMessage = mstrErrorMessage

            'Process Error - Log Error Message
            objErrorHandler.LogErrorMessage(objRequest_fn_EH_Log_Error_Message)
            Throw

        End Try

    End Sub

    'Classes
    Public Class Request_fn_Z_Create_Ticket
        ''' <summary>
        ''' Backing fields for the request's properties; the properties add no checks, so null
        ''' strings and a zero ID pass through as given.
        ''' </summary>
        Private strErrorSubject As String
        Private strErrorMessage As String
        Private strRequesterName As String
        Private strClientTag As String
        Private strErrorSeverity As String
        Private intTicketID As Long

        <DataMember> Public Property ErrorSubject As String
            Get
                Return strErrorSubject
            End Get
            Set(ByVal value As String)
                strErrorSubject = value
            End Set
        End Property

        <DataMember> Public Property ErrorMessage As String
            Get
                Return strErrorMessage
            End Get
            Set(ByVal value As String)
                strErrorMessage = value
            End Set
        End Property

        <DataMember> Public Property RequesterName As String
            Get
                Return strRequesterName
            End Get
            Set(ByVal value As String)
                strRequesterName = value
            End Set
        End Property

        <DataMember> Public Property ClientTag As String
            Get
                Return strClientTag
            End Get
            Set(ByVal value As String)
                strClientTag = value
            End Set
        End Property

        <DataMember> Public Property ErrorSeverity As String
            Get
                Return strErrorSeverity
            End Get
            Set(ByVal value As String)
                strErrorSeverity = value
            End Set
        End Property

        ''' <summary>
        ''' 0 asks for a new ticket; any other value names an existing ticket to comment on unless
        ''' it is closed or solved.
        ''' </summary>
        <DataMember> Public Property TicketID As Long

            Get
                Return intTicketID
            End Get
            Set(ByVal value As Long)
                intTicketID = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Result returned by fn_Z_CreateTicket; StatusCode is 1 after success and StatusMessage is
    ''' then empty.
    ''' </summary>
    Public Class Result_fn_Z_Create_Ticket

        Private intStatusCode As Integer
        Private strStatusMessage As String
        Private intTicketID As Long

        <DataMember> Public Property StatusCode As Integer
            Get
                Return intStatusCode
            End Get
            Set(value As Integer)
                intStatusCode = value
            End Set
        End Property
        <DataMember> Public Property StatusMessage As String
            Get
                Return strStatusMessage
            End Get
            Set(value As String)
                strStatusMessage = value
            End Set
        End Property
        ''' <summary>
        ''' Declared Long, but fn_Z_CreateTicket fills it through CInt, so only values within
        ''' Integer range arrive here.
        ''' </summary>
        <DataMember> Public Property TicketID As Long

            Get
                Return intTicketID
            End Get
            Set(ByVal value As Long)
                intTicketID = value
            End Set
        End Property
    End Class
End Class
