Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Net.Mail

''' <summary>
''' Functions the Logic classes share: sending mail and text messages, the text an enum member
''' carries in its attributes, and string formats. The Shared members are reached without the class
''' name through the project's Imports of MIROREL.Helper_SharedFunctions.
''' </summary>
Public Class Helper_SharedFunctions
    Protected mstrConnectionString As String

    Public Enum StringFormat
        StringToMoney = 1
    End Enum

    Public Sub New(ByVal pstrConnectionString As String)
        mstrConnectionString = pstrConnectionString
    End Sub

#Region "Email"
    ''' <summary>
    ''' Sends the mail through the smtp settings, as Logic_ErrorHandler does, then records it in
    ''' dbo.tblEmailLog with the company, location, type, key and login of the request. StatusCode 1
    ''' means sent; 999 carries the error. The mail comes from FromEmail, else from SupportEmail.
    ''' </summary>
    Public Function fn_HSF_SendEmail(ByVal pobjRequest_SendEmail As Request_SendEmail) As Result_SendEmail
        Dim objResult As New Result_SendEmail
        Try
            Using objMailMessage As New MailMessage, objSmtpClient As New SmtpClient(My.Settings.smtpHost, My.Settings.smtpPort)
                With pobjRequest_SendEmail
                    objMailMessage.From = New MailAddress(If(String.IsNullOrEmpty(.FromEmail), My.Settings.SupportEmail, .FromEmail), .EmailHeader)
                    sb_AddAddresses(objMailMessage.To, .Collection_ToEmail)
                    sb_AddAddresses(objMailMessage.CC, .Collection_CCEmail)
                    sb_AddAddresses(objMailMessage.Bcc, .Collection_BCCEmail)
                    objMailMessage.Subject = .Subject
                    objMailMessage.Body = .Body
                    objMailMessage.IsBodyHtml = .HtmlFormat
                    If .Attachment = True Then
                        For Each strFilePath As String In .Collection_Attachments
                            objMailMessage.Attachments.Add(New Attachment(strFilePath))
                        Next
                    End If
                End With

                If My.Settings.smtpUseAuth = True Then
                    objSmtpClient.Credentials = New Net.NetworkCredential(My.Settings.smtpUserName, Helper_EncryptDecrypt.DecryptString(My.Settings.smtpPassword))
                    objSmtpClient.EnableSsl = My.Settings.smtpUseSSL
                End If
                objSmtpClient.Send(objMailMessage)

                ' The log columns hold 100 characters of addresses and 200 of subject.
                Dim objEmailLog_DCDataContext As New EmailLog_DCDataContext(mstrConnectionString)
                objEmailLog_DCDataContext.tblEmailLog_Alls.InsertOnSubmit(New tblEmailLog_All With {
                    .lOCID = pobjRequest_SendEmail.CompanyID,
                    .lOLID = pobjRequest_SendEmail.LocationID,
                    .lProgramID = 0,
                    .lEmailType = pobjRequest_SendEmail.EmailType,
                    .szEmailSubject = Left(pobjRequest_SendEmail.Subject, 200),
                    .szToEmail = Left(objMailMessage.To.ToString, 100),
                    .szCCEmail = Left(objMailMessage.CC.ToString, 100),
                    .szBCCEmail = Left(objMailMessage.Bcc.ToString, 100),
                    .szPrimaryKey = pobjRequest_SendEmail.PrimaryKey,
                    .szInsertID = pobjRequest_SendEmail.LoginID,
                    .szLastUpdateID = pobjRequest_SendEmail.LoginID,
                    .dtInsertDate = Now.ToUniversalTime,
                    .dtLastSyncDate = Now.ToUniversalTime,
                    .dtLastUpdateDate = Now.ToUniversalTime,
                    .iConcurrencyID = 1})
                objEmailLog_DCDataContext.SubmitChanges()
            End Using

            objResult.StatusCode = 1
            objResult.StatusMessage = "Success"
        Catch ex As Exception
            objResult.StatusCode = 999
            objResult.StatusMessage = ex.Message
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType.FullName, System.Reflection.MethodBase.GetCurrentMethod.Name, "Send Email", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)
        End Try
        Return objResult
    End Function

    Private Shared Sub sb_AddAddresses(ByVal pobjAddresses As MailAddressCollection, ByVal pcolEmails As Collection(Of String))
        If pcolEmails Is Nothing Then Exit Sub
        For Each strEmail As String In pcolEmails
            pobjAddresses.Add(strEmail)
        Next
    End Sub
#End Region

#Region "Text"
    ''' <summary>
    ''' The service has no text message provider (Twilio is named only in Imports, with no settings),
    ''' so nothing is sent: StatusCode 0 says so.
    ''' </summary>
    Public Function fn_HSF_SendText(ByVal pobjRequest_SendMessage As Request_SendMessage) As Result_Status
        Return New Result_Status With {.StatusCode = 0, .StatusMessage = "No text message service is set up; the message was not sent."}
    End Function
#End Region

#Region "Enums and Formats"
    ''' <summary>
    ''' The member's Description attribute, else its name (or its number when it is no member).
    ''' </summary>
    Public Shared Function fn_HSF_GetEnumDescription(ByVal penumValue As [Enum]) As String
        Dim objAttribute As DescriptionAttribute = fn_EnumAttribute(penumValue, GetType(DescriptionAttribute))
        Return If(objAttribute Is Nothing, penumValue.ToString, objAttribute.Description)
    End Function

    ''' <summary>
    ''' The member's DefaultValue attribute as text, else an empty string.
    ''' </summary>
    Public Shared Function fn_HSF_GetEnumDefaultValue(ByVal penumValue As [Enum]) As String
        Dim objAttribute As DefaultValueAttribute = fn_EnumAttribute(penumValue, GetType(DefaultValueAttribute))
        Return If(objAttribute Is Nothing, String.Empty, CStr(objAttribute.Value))
    End Function

    Private Shared Function fn_EnumAttribute(ByVal penumValue As [Enum], ByVal pobjType As Type) As Attribute
        Dim objField As Reflection.FieldInfo = penumValue.GetType.GetField(penumValue.ToString)
        Return If(objField Is Nothing, Nothing, Attribute.GetCustomAttribute(objField, pobjType))
    End Function

    ''' <summary>
    ''' StringToMoney shows the number as US dollars, e.g. "1234.5" gives "$1,234.50". An empty
    ''' value gives pstrEmptyValue.
    ''' </summary>
    Public Shared Function fn_HSF_FormatString(ByVal pstrValue As String, ByVal penumFormat As StringFormat, ByVal pstrEmptyValue As String) As String
        If String.IsNullOrEmpty(pstrValue) Then Return pstrEmptyValue
        Select Case penumFormat
            Case StringFormat.StringToMoney
                Return CDec(pstrValue).ToString("C", Globalization.CultureInfo.GetCultureInfo("en-US"))
        End Select
        Return pstrValue
    End Function
#End Region

End Class
