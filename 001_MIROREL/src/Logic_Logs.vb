''' <summary>
''' Accepts a zipped log bundle from the caller and writes it to a uniquely named .zip file in the
''' configured folder. It then emails that file as an attachment to the configured support address
''' through Helper_SharedFunctions. The company, location, login and user IDs all come from the
''' Logic_VerifyAuthenticationToken given at construction. They label the subject line and the email
''' request.
''' </summary>
Public Class Logic_Logs
    Dim mstrConnectionString As String
    Private mobjLogic_VerifyAuthenticationToken As Logic_VerifyAuthenticationToken

    Public Sub New(pstrConnectionString As String, pobjLogic_VerifyAuthenticationToken As Logic_VerifyAuthenticationToken)
        mstrConnectionString = pstrConnectionString
        mobjLogic_VerifyAuthenticationToken = pobjLogic_VerifyAuthenticationToken
    End Sub

    Public Function fn_Logs(pobjRequest As Request_Logs) As Result_Logs
        Dim objResult As New Result_Logs
        Dim objCollection_Attachments As System.Collections.ObjectModel.Collection(Of String)
        Dim objCollection_ToEmail As System.Collections.ObjectModel.Collection(Of String)
        Dim objRequest_SendEmail As Request_SendEmail
        Dim objResult_SendEmail As Result_SendEmail
        Dim objLogic_Company As Logic_Company
        Dim objDoc As System.IO.FileStream
        Dim objHSF_SendEmail As Helper_SharedFunctions
        Dim strCompanyName As String
        Dim strFilePath As String

        Try

            ' An empty array returns StatusCode 0 without writing a file. A Nothing zipBytes
            ' throws and returns 999 from the catch.
            If pobjRequest.zipBytes.Length = 0 Then
                With objResult
                    .StatusCode = 0
                    .StatusMessage = "Unable to send empty logs."
                End With
                Return objResult
            End If

            objLogic_Company = New Logic_Company(mstrConnectionString)
            strCompanyName = objLogic_Company.fn_Co_GetCompanyName(mobjLogic_VerifyAuthenticationToken.intCompanyID)

            'Save ZIP to Disk
            strFilePath = My.Settings.ExcelPath & "\" & "RCLogs_" & Guid.NewGuid.ToString & ".zip"
            ' FileMode.Create overwrites any existing file, and the GUID in the name makes a clash
            ' unlikely. Closing in Finally releases the handle before the mailer reads the file.
            objDoc = New System.IO.FileStream(strFilePath, System.IO.FileMode.Create)
            Try
                objDoc.Write(pobjRequest.zipBytes, 0, pobjRequest.zipBytes.Length)
            Finally
                objDoc.Close()
            End Try

            'Attach Logs and send email to support
            objRequest_SendEmail = New Request_SendEmail

            objCollection_ToEmail = New System.Collections.ObjectModel.Collection(Of String)
            objCollection_ToEmail.Add(My.Settings.SupportEmail)

            With objRequest_SendEmail
                .Collection_ToEmail = objCollection_ToEmail
                ' For company "Acme" with ID 12 the subject is "RC Error Logs - Acme(12)", with no
                ' space before the parenthesis.
                .Subject = "RC Error Logs - " & strCompanyName & "(" & mobjLogic_VerifyAuthenticationToken.intCompanyID & ")"
                .Body = "Please review the attached logs for SoltaZo."
                .HtmlFormat = True
                .Attachment = True
                objCollection_Attachments = New System.Collections.ObjectModel.Collection(Of String)
                objCollection_Attachments.Add(strFilePath)
                .Collection_Attachments = objCollection_Attachments
                .LoginID = mobjLogic_VerifyAuthenticationToken.strLoginID
                .CompanyID = mobjLogic_VerifyAuthenticationToken.intCompanyID
                .LocationID = mobjLogic_VerifyAuthenticationToken.intLocationID
                .EmailType = Common.Enums_SoltaZo.EmailType.EmailLogs
                .PrimaryKey = mobjLogic_VerifyAuthenticationToken.intUserID
            End With

            'Send Email
            objHSF_SendEmail = New Helper_SharedFunctions(mstrConnectionString)
            objResult_SendEmail = New Result_SendEmail()
            ' The send result is not inspected, so StatusCode 1 only means no exception was
            ' thrown. The saved zip is left on disk.
            objResult_SendEmail = objHSF_SendEmail.fn_HSF_SendEmail(objRequest_SendEmail)

            With objResult
                .StatusCode = 1
                .StatusMessage = "Success"
            End With

        Catch ex As Exception
            ' StatusCode 999 carries the full exception text, including the stack trace, back to
            ' the caller.
            objResult.StatusCode = 999
            objResult.StatusMessage = ex.ToString
            HelperLibrary.Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, System.Reflection.MethodBase.GetCurrentMethod().Name, "Administration Load", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)
        End Try

        Return objResult
    End Function
    ''' <summary>
    ''' Always returns StatusCode 1 with "Success".
    ''' </summary>
    Private Function fn_Load() As Result_Administration
        Dim objResult As New Result_Administration
        With objResult
            .StatusCode = 1
            .StatusMessage = "Success"
        End With
        Return objResult
    End Function

End Class
