Imports System.Runtime.Serialization
Imports ZendeskApi_v2
Imports ZendeskApi_v2.Models

''' <summary>
''' Routes one error report to up to three outputs: a Windows event log entry, an SMTP email and a
''' Zendesk ticket. LogErrorMessage picks the outputs from flags on the request;
''' LogErrorMessageByProcessID picks them from a database configuration row. Both copy their values
''' into the protected fields below, and the two private helpers read only those fields, so the
''' fields must be filled before either helper runs.
''' </summary>
Public Class Logic_ErrorHandler
    Protected mstrConnectionString As String
    ''' <summary>
    ''' Failure text is built here. The catch blocks of the public methods append to the existing
    ''' builder, while the SMTP failure path starts a fresh builder before writing.
    ''' </summary>
    Protected msbErrorMessage As New System.Text.StringBuilder
    Protected mobjToAddresses As New Net.Mail.MailAddressCollection
    Protected mstrEmailFromAddress As String = ""
    Protected mstrErrorSubject As String = ""
    Protected mstrErrorMessage As String = ""
    Protected mstrLogSource As String = ""
    Protected mstrLogName As String = ""
    Protected mstrRequesterName As String = ""
    Protected mstrClientTag As String = ""
    Protected mstrErrorSeverity As String = ""
    ''' <summary>
    ''' Becomes the TicketID passed to ticket creation. LogErrorMessage takes it from the request;
    ''' LogErrorMessageByProcessID takes it from the configuration row's stored last ticket.
    ''' </summary>
    Protected mintTicketID As Integer

    Protected mobjRT As New ZendeskApi_v2.ZendeskApi(My.Settings.ZendeskPath, My.Settings.ZendeskUser, My.Settings.ZendeskPassword)
    Protected mobjTicket As New ZendeskApi_v2.Models.Tickets.Ticket
    Protected mobjTicketComment As New ZendeskApi_v2.Models.Tickets.Comment
    Protected mobjTicketAttachment As New ZendeskApi_v2.Models.Shared.Attachment
    Protected mobjTags As New List(Of String)
    Protected mobjCollaboratorEmails As New List(Of String)
    Protected mobjTicketResponse As New ZendeskApi_v2.Models.Tickets.IndividualTicketResponse
    Protected mobjRequester As New ZendeskApi_v2.Models.Tickets.Requester
    Protected mobjSearchResult As New ZendeskApi_v2.Models.Search.SearchResults
    ''' <summary>
    ''' Both public methods return this one instance. Its fields are only set by the ticket step and
    ''' by the lookup early-returns, so a call that creates no ticket returns whatever it already
    ''' holds (StatusCode 0 and TicketID 0 on a new instance).
    ''' </summary>
    Protected mobjResult_fn_EH_Log_Error_Message As New Result_fn_EH_Log_Error_Message
    Protected mobjRequest_fn_Z_Create_Ticket As New Logic_Zendesk.Request_fn_Z_Create_Ticket
    Protected mobjResult_fn_Z_Create_Ticket As New Logic_Zendesk.Result_fn_Z_Create_Ticket
    ''' <summary>
    ''' Replaced with an instance built from mstrConnectionString before any ticket is created.
    ''' </summary>
    Protected mobjLogic_Zendesk As New Logic_Zendesk("")

    Protected mobj As New ErrorHandler_DCDataContext

    ''' <summary>
    ''' The connection string is used both for the Logic_Zendesk instances and for the data context
    ''' that reads and updates the configuration table.
    ''' </summary>
    Public Sub New(pstrConnectionString As String)
        mstrConnectionString = pstrConnectionString
    End Sub
    ''' <summary>
    ''' Steps run in a fixed order, each only when its flag is True: log entry, then email, then
    ''' ticket. Only the ticket step writes to the returned result.
    ''' </summary>
    Public Function LogErrorMessage(pobjRequest_fn_EH_Log_Error_Message As Request_fn_EH_Log_Error_Message) As Result_fn_EH_Log_Error_Message
        Try
            mobjToAddresses = pobjRequest_fn_EH_Log_Error_Message.ToAddresses
            mstrEmailFromAddress = pobjRequest_fn_EH_Log_Error_Message.EmailFromAddress
            mstrErrorSubject = pobjRequest_fn_EH_Log_Error_Message.ErrorSubject
            mstrErrorMessage = pobjRequest_fn_EH_Log_Error_Message.ErrorMessage
            mstrLogSource = pobjRequest_fn_EH_Log_Error_Message.LogSource
            mstrLogName = pobjRequest_fn_EH_Log_Error_Message.Logname
            mstrRequesterName = pobjRequest_fn_EH_Log_Error_Message.RequesterName
            mstrClientTag = pobjRequest_fn_EH_Log_Error_Message.ClientTag
            mstrErrorSeverity = pobjRequest_fn_EH_Log_Error_Message.ErrorSeverity
            mintTicketID = pobjRequest_fn_EH_Log_Error_Message.TicketID

            ' Built before the flags are checked, so it is constructed even when CreateTicket is
            ' False.
            mobjLogic_Zendesk = New Logic_Zendesk(mstrConnectionString)

            If pobjRequest_fn_EH_Log_Error_Message.CreateLog = True Then
                fn_EH_Create_Log_Entry()
            End If

            ' A failed SMTP send is handled inside the helper, which writes its own log entry.
            ' With both CreateLog and SendEmail set, a send failure therefore produces two event
            ' log entries.
            If pobjRequest_fn_EH_Log_Error_Message.SendEmail = True Then
                Fn_EH_Send_Email_Message()
            End If

            If pobjRequest_fn_EH_Log_Error_Message.CreateTicket = True Then
                mobjRequest_fn_Z_Create_Ticket.ErrorSubject = mstrErrorSubject
                mobjRequest_fn_Z_Create_Ticket.ErrorMessage = mstrErrorMessage
                mobjRequest_fn_Z_Create_Ticket.RequesterName = mstrRequesterName
                mobjRequest_fn_Z_Create_Ticket.ClientTag = mstrClientTag
                mobjRequest_fn_Z_Create_Ticket.ErrorSeverity = mstrErrorSeverity
                mobjRequest_fn_Z_Create_Ticket.TicketID = mintTicketID
                mobjResult_fn_Z_Create_Ticket = mobjLogic_Zendesk.fn_Z_CreateTicket(mobjRequest_fn_Z_Create_Ticket)
                mobjResult_fn_EH_Log_Error_Message.TicketID = mobjResult_fn_Z_Create_Ticket.TicketID
                mobjResult_fn_EH_Log_Error_Message.StatusCode = mobjResult_fn_Z_Create_Ticket.StatusCode
                mobjResult_fn_EH_Log_Error_Message.StatusMessage = mobjResult_fn_Z_Create_Ticket.StatusMessage
            End If
        Catch ex As Exception
            ' Any exception from the steps above ends up here. The exception text replaces the
            ' error message, then both email and log are attempted whatever the request flags
            ' said.
            msbErrorMessage.Append("Message Send Error.  " & vbNewLine)
            msbErrorMessage.Append("Could not send Message Error.  " & vbNewLine)
            msbErrorMessage.Append(vbNewLine & ex.Message)
            mstrErrorMessage = msbErrorMessage.ToString

            ' Each attempt has its own empty Catch, so a failure in one still lets the other run,
            ' and nothing escapes to the caller.
            Try
                Fn_EH_Send_Email_Message()
            Catch
            End Try
            Try
                fn_EH_Create_Log_Entry()
            Catch
            End Try
        End Try

        Return mobjResult_fn_EH_Log_Error_Message
    End Function
    ''' <summary>
    ''' Looks up the single tblErrorHandler_All row matching both ErrorProcessID and ApplicationID.
    ''' That row supplies the addresses, log source and name, Zendesk requester and client tag, last
    ''' ticket and the three output flags. The request supplies only the subject, message and
    ''' severity.
    ''' </summary>
    Public Function LogErrorMessageByProcessID(pobjRequest_fn_EH_Log_Error_Message As Request_fn_EH_Log_Error_Message_By_ProcessID) As Result_fn_EH_Log_Error_Message
        Dim objToAddresses As New Net.Mail.MailAddressCollection
        Dim objErrorToAddresses As String()
        Dim objErrorTA As tblErrorHandler_All
        Dim objErrorHandler_DCDataContext As ErrorHandler_DCDataContext
        Dim objIQueryable As IQueryable(Of tblErrorHandler_All)
        Dim objStrTo As String

        Try
            objErrorHandler_DCDataContext = New ErrorHandler_DCDataContext(mstrConnectionString)
            objErrorTA = New tblErrorHandler_All

            ' The query is deferred. Each Count and the ToList below sends its own query to the
            ' database.
            objIQueryable = From ErrorHandler In objErrorHandler_DCDataContext.tblErrorHandler_Alls
                           Where ErrorHandler.lErrorProcessID = pobjRequest_fn_EH_Log_Error_Message.ErrorProcessID And _
                            ErrorHandler.lApplicationID = pobjRequest_fn_EH_Log_Error_Message.ApplicationID
                           Select ErrorHandler

            ' Both no match and more than one match return StatusCode 1000 right away, without
            ' logging, emailing or creating a ticket.
            If objIQueryable.Count = 0 Then
                Me.mobjResult_fn_EH_Log_Error_Message.StatusCode = 1000
                Me.mobjResult_fn_EH_Log_Error_Message.StatusMessage = "Error Handler record not found"
                Return Me.mobjResult_fn_EH_Log_Error_Message
            ElseIf objIQueryable.Count > 1 Then
                Me.mobjResult_fn_EH_Log_Error_Message.StatusCode = 1000
                Me.mobjResult_fn_EH_Log_Error_Message.StatusMessage = "Error Handler configuration error, to many entries for ProcessID"
                Return Me.mobjResult_fn_EH_Log_Error_Message
            End If

            objErrorTA = objIQueryable.ToList.Item(0)

            'ClearZenDeskTicket
            If pobjRequest_fn_EH_Log_Error_Message.ClearZenDeskTicket = True Then
                ' This branch only persists the reset through SubmitChanges; nothing is logged,
                ' emailed or ticketed.
                With objErrorTA
                    .lZenDeskLastTicket = 0
                    .szLastUpdateID = pobjRequest_fn_EH_Log_Error_Message.SessionLoginID
                    ' The audit stamp is the current UTC time rendered as text in yyyy-MM-dd
                    ' HH:mm:ss form, using a 24-hour clock.
                    .dtLastUpdateDate = Format(Now.ToUniversalTime, "yyyy-MM-dd HH:mm:ss")
                End With

                objErrorHandler_DCDataContext.SubmitChanges()
            Else
                mstrEmailFromAddress = objErrorTA.szEmailFromAddress
                mstrErrorSubject = pobjRequest_fn_EH_Log_Error_Message.ErrorSubject
                mstrErrorMessage = pobjRequest_fn_EH_Log_Error_Message.ErrorMessage
                mstrLogSource = objErrorTA.szLogSource
                mstrLogName = objErrorTA.szLogName
                mstrRequesterName = objErrorTA.szZenDeskRequesterName
                mstrClientTag = objErrorTA.szZenDeskClientTag
                mstrErrorSeverity = pobjRequest_fn_EH_Log_Error_Message.ErrorSeverity
                mintTicketID = objErrorTA.lZenDeskLastTicket 'Do not pass TicketID to this procedure because there is a logic condition that will always create a new ticket.

                objErrorToAddresses = objErrorTA.szEmailToAddress.Split(New Char() {";"c}, StringSplitOptions.RemoveEmptyEntries)
                For Each objStrTo In objErrorToAddresses
                    objToAddresses.Add(objStrTo)
                Next
                ' Replaces the field so the email helper sends to the configured recipients rather
                ' than earlier ones.
                mobjToAddresses = objToAddresses

                If objErrorTA.bytCreateLog = True Then
                    fn_EH_Create_Log_Entry()
                End If

                If objErrorTA.bytSendEmail = True Then
                    Fn_EH_Send_Email_Message()
                End If

                If objErrorTA.bytCreateZenDesk = True Then
                    mobjRequest_fn_Z_Create_Ticket.ErrorSubject = mstrErrorSubject
                    mobjRequest_fn_Z_Create_Ticket.ErrorMessage = mstrErrorMessage
                    mobjRequest_fn_Z_Create_Ticket.RequesterName = mstrRequesterName
                    mobjRequest_fn_Z_Create_Ticket.ClientTag = mstrClientTag
                    mobjRequest_fn_Z_Create_Ticket.ErrorSeverity = mstrErrorSeverity
                    mobjRequest_fn_Z_Create_Ticket.TicketID = mintTicketID

                    ' A fresh Logic_Zendesk is built for each ticket.
                    mobjLogic_Zendesk = New Logic_Zendesk(mstrConnectionString)
                    mobjResult_fn_Z_Create_Ticket = mobjLogic_Zendesk.fn_Z_CreateTicket(mobjRequest_fn_Z_Create_Ticket)
                    mobjResult_fn_EH_Log_Error_Message.TicketID = mobjResult_fn_Z_Create_Ticket.TicketID
                    mobjResult_fn_EH_Log_Error_Message.StatusCode = mobjResult_fn_Z_Create_Ticket.StatusCode
                    mobjResult_fn_EH_Log_Error_Message.StatusMessage = mobjResult_fn_Z_Create_Ticket.StatusMessage

                    With objErrorTA
                        ' The new ticket ID is stored so the next call for this process passes it
                        ' as mintTicketID. CInt throws on a Long beyond Int32 range, which skips
                        ' SubmitChanges and keeps the old value in the row.
                        .lZenDeskLastTicket = CInt(mobjResult_fn_Z_Create_Ticket.TicketID)
                        .szLastUpdateID = pobjRequest_fn_EH_Log_Error_Message.SessionLoginID
                        .dtLastUpdateDate = Format(Now.ToUniversalTime, "yyyy-MM-dd HH:mm:ss")
                    End With

                    objErrorHandler_DCDataContext.SubmitChanges()
                End If
            End If
        Catch ex As Exception
            ' Same recovery as LogErrorMessage: email and log are attempted using whatever
            ' addresses and log names the fields hold at the point of failure.
            msbErrorMessage.Append("Message Send Error.  " & vbNewLine)
            msbErrorMessage.Append("Could not send Message Error.  " & vbNewLine)
            msbErrorMessage.Append(vbNewLine & ex.Message)
            mstrErrorMessage = msbErrorMessage.ToString

            Try
                Fn_EH_Send_Email_Message()
            Catch
            End Try
            Try
                fn_EH_Create_Log_Entry()
            Catch
            End Try
        End Try

        Return mobjResult_fn_EH_Log_Error_Message
    End Function
    ''' <summary>
    ''' The To argument is mobjToAddresses.ToString, which MailAddressCollection renders as a
    ''' comma-separated list and MailMessage parses back into recipients. Host and port come from
    ''' settings.
    ''' </summary>
    Private Sub Fn_EH_Send_Email_Message()
        Dim objMailMessage As Net.Mail.MailMessage
        Dim objSmtpClient As Net.Mail.SmtpClient
        Dim objSmtpCredential As Net.NetworkCredential

        objMailMessage = New Net.Mail.MailMessage(mstrEmailFromAddress, mobjToAddresses.ToString, mstrErrorSubject, mstrErrorMessage)
        objSmtpClient = New Net.Mail.SmtpClient(My.Settings.smtpHost, My.Settings.smtpPort)

        If My.Settings.smtpUseAuth = True Then
            objSmtpCredential = New Net.NetworkCredential(My.Settings.smtpUserName, HelperLibrary.Helper_EncryptDecrypt.DecryptString(My.Settings.smtpPassword))
            objSmtpClient.Credentials = objSmtpCredential
            ' SSL is only set inside the authentication branch, so without authentication the
            ' client keeps its default of no SSL.
            objSmtpClient.EnableSsl = My.Settings.smtpUseSSL
        End If

        Try
            ' Only send failures are caught here. Errors while building the message, and failures
            ' of the log write in the Catch, propagate to the caller after Finally disposes the
            ' message and client.
            objSmtpClient.Send(objMailMessage)
        Catch ex As Exception
            msbErrorMessage = New System.Text.StringBuilder
            msbErrorMessage.Append(mstrLogSource & " Email Send Error" & vbNewLine)
            msbErrorMessage.Append("Could Not Send Email Message.  SMTP Client Error." & vbNewLine)
            msbErrorMessage.Append(vbNewLine & ex.Message)
            mstrErrorMessage = msbErrorMessage.ToString

            fn_EH_Create_Log_Entry()
        Finally
            objMailMessage.Dispose()
            objSmtpClient.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Registers the event source on this machine if it is missing, then writes one entry. Checking
    ''' or creating a source needs rights the process may lack, and any exception here propagates.
    ''' </summary>
    Private Sub fn_EH_Create_Log_Entry()
        Dim objEventLog As EventLog
        ' Both constructor arguments are overwritten below before use.
        Dim objEventSourceCreationData As New EventSourceCreationData("", "")

        objEventLog = New EventLog()

        objEventSourceCreationData.Source = mstrLogSource
        objEventSourceCreationData.LogName = mstrLogName
        objEventSourceCreationData.MachineName = System.Net.Dns.GetHostName()

        If EventLog.SourceExists(objEventSourceCreationData.Source, objEventSourceCreationData.MachineName) = False Then
            EventLog.CreateEventSource(objEventSourceCreationData)
        End If

        objEventLog.Log = objEventSourceCreationData.LogName
        objEventLog.Source = objEventSourceCreationData.Source
        Try
            ' WriteEntry without a type writes an Information entry. Subject "X" and message "Y"
            ' give "X", a line break, then "Error Message: Y".
            objEventLog.WriteEntry(mstrErrorSubject & vbNewLine & "Error Message: " & mstrErrorMessage)
        Finally
            objEventLog.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' TicketID defaults to 0. ToAddresses is used only when SendEmail is set, and LogErrorMessage
    ''' never reads SessionLoginID.
    ''' </summary>
    Public Class Request_fn_EH_Log_Error_Message
        <DataMember()> Public Property ErrorSubject() As String
        <DataMember()> Public Property ErrorMessage() As String
        <DataMember()> Public Property LogSource() As String
        <DataMember()> Public Property Logname() As String
        <DataMember()> Public Property CreateLog() As Boolean
        <DataMember()> Public Property SendEmail() As Boolean
        <DataMember()> Public Property CreateTicket() As Boolean
        <DataMember()> Public Property ToAddresses() As Net.Mail.MailAddressCollection
        <DataMember()> Public Property EmailFromAddress() As String
        <DataMember()> Public Property RequesterName() As String
        <DataMember()> Public Property ClientTag() As String
        <DataMember()> Public Property ErrorSeverity() As String
        <DataMember()> Public Property TicketID() As Integer = 0
        <DataMember()> Public Property SessionLoginID() As String
    End Class

    ''' <summary>
    ''' ErrorProcessID and ApplicationID together select the configuration row. Setting
    ''' ClearZenDeskTicket switches the call to reset-only. SessionLoginID is written to the row as
    ''' the last updater.
    ''' </summary>
    Public Class Request_fn_EH_Log_Error_Message_By_ProcessID
        <DataMember()> Public Property ErrorSubject() As String
        <DataMember()> Public Property ErrorMessage() As String
        <DataMember()> Public Property ErrorProcessID() As Integer = 0
        <DataMember()> Public Property ApplicationID() As Integer = 0
        <DataMember()> Public Property ErrorSeverity() As String
        <DataMember()> Public Property SessionLoginID() As String
        <DataMember()> Public Property ClearZenDeskTicket() As Boolean = False
    End Class

    ''' <summary>
    ''' TicketID is a Long here, while the configuration row stores it through CInt as an Integer.
    ''' </summary>
    Public Class Result_fn_EH_Log_Error_Message
        <DataMember()> Public Property StatusCode() As Integer
        <DataMember()> Public Property StatusMessage() As String
        <DataMember()> Public Property TicketID() As Long = 0
    End Class

End Class
