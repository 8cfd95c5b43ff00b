' Saves company notifications behind an error guard: the constructor stores a connection string,
' and the public save call passes the token and request to fn_SaveCompanyNotifications, turning
' any exception into a status-999 result that holds the exception text, plus an error-log entry.
Imports ZendeskApi_v2.Models.Tickets
Imports ZendeskApi_v2.Models.Shared
Imports ZendeskApi_v2
Imports MIROREL.Library_ExcelIO
Imports System.Security.Cryptography


Partial Public Class Logic_CompanyNotifications

    Protected mstrConnectionString As String

    Sub New(ByVal pstrConnectionString As String)

        mstrConnectionString = pstrConnectionString


    End Sub

#Region "CompanyNotifications_Save"


    Public Function fn_CN_CompanyNotifications_Save(ByVal objAuthenticationToken As Logic_VerifyAuthenticationToken, ByVal pobjRequest_CompanyNotifications_Save As Request_CompanyNotifications_Save) As Result_CompanyNotifications_Save

        Dim objResult As Result_CompanyNotifications_Save = New Result_CompanyNotifications_Save

        Try

            objResult = fn_SaveCompanyNotifications(objAuthenticationToken, pobjRequest_CompanyNotifications_Save)



        Catch ex As Exception

            ' If the delegate throws, objResult is still the empty result created above because
            ' the assignment never ran, so only the status fields carry information.
            objResult.StatusCode = 999

            objResult.StatusMessage = ex.ToString

            HelperLibrary.Helper_EventLogger.CreateErrorLogEntry(Me.GetType.FullName, System.Reflection.MethodBase.GetCurrentMethod.Name, "Logic_CompanyOptions_ServiceOptions_Save", ex.StackTrace.ToString, ex.Message.ToString, System.Diagnostics.EventLogEntryType.Error)

        End Try

        Return objResult

    End Function
#End Region

End Class
