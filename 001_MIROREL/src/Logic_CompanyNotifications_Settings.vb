Imports System.Collections.ObjectModel

Partial Public Class Logic_CompanyNotifications

    ''' <summary>
    ''' The company's notification types, each with Enabled "True" or "False", from
    ''' procCompanyNotificationSettings.
    ''' </summary>
    Public Function fn_CN_CompanyNotifications_Load(ByVal pobjRequest_CompanyInfoOptions_Load As Request_CompanyInfoOptions_Load) As Result_CompanyNotifications_Load
        ' Made before the Try so the Catch can fill in its status and the same object is always
        ' returned.
        Dim objResult As New Result_CompanyNotifications_Load
        Try
            Dim dcCompanyNotifications As New Feat_CompanyNotificationsDataContext(mstrConnectionString)
            ' The procedure's result can be enumerated only once; copying it into the
            ' ObservableCollection reads every row here, inside the Try, so a database failure is
            ' caught.
            objResult.Col_CompanyNotificationSettings = New ObservableCollection(Of procCompanyNotificationSettingsResult)(dcCompanyNotifications.procCompanyNotificationSettings(pobjRequest_CompanyInfoOptions_Load.CompanyID))
            objResult.StatusCode = 1
            objResult.StatusMessage = "Success"
        Catch ex As Exception
            objResult.StatusCode = 999
            ' ex.ToString returns the exception type, message and stack trace to the caller, not
            ' only the message.
            objResult.StatusMessage = ex.ToString
            HelperLibrary.Helper_EventLogger.CreateErrorLogEntry(Me.GetType.FullName, System.Reflection.MethodBase.GetCurrentMethod.Name, "Logic_CompanyNotifications_Load", ex.StackTrace.ToString, ex.Message.ToString, System.Diagnostics.EventLogEntryType.Error)
        End Try
        Return objResult
    End Function

    ''' <summary>
    ''' A notification type turned off is kept as the company's row in
    ''' dbo.tblCompanyNotificationExclusion; turning it on again removes that row.
    ''' </summary>
    Private Function fn_SaveCompanyNotifications(ByVal pobjAuthenticationToken As Logic_VerifyAuthenticationToken, ByVal pobjRequest_CompanyNotifications_Save As Request_CompanyNotifications_Save) As Result_CompanyNotifications_Save
        ' No Try here: any failure, including one in SubmitChanges, goes up to the caller.
        Dim objResult As New Result_CompanyNotifications_Save
        Dim dcCompanyNotifications As New Feat_CompanyNotificationsDataContext(mstrConnectionString)
        Dim intCompanyID As Integer = pobjRequest_CompanyNotifications_Save.CompanyID

        For Each objSetting In pobjRequest_CompanyNotifications_Save.Col_CompanyNotificationSettings
            Dim intTypeID As Integer = objSetting.lCompanyNotificationTypeID
            Dim objExclusion = (From Exclusion In dcCompanyNotifications.tblCompanyNotificationExclusion_ALLs
                                Where Exclusion.lOCID = intCompanyID And Exclusion.lCompanyNotificationTypeID = intTypeID).FirstOrDefault
            ' Example: type 5 sent "False" with no row inserts one; "False" with a row leaves it;
            ' "True" with a row deletes it; "True" with none does nothing. Enabled text that CBool
            ' cannot convert throws out of the method.
            If CBool(objSetting.Enabled) Then
                If objExclusion IsNot Nothing Then dcCompanyNotifications.tblCompanyNotificationExclusion_ALLs.DeleteOnSubmit(objExclusion)
            ElseIf objExclusion Is Nothing Then
                ' lOCID and lCompanyID both take the request's company, while lOLID and the audit
                ' IDs come from the token.
                dcCompanyNotifications.tblCompanyNotificationExclusion_ALLs.InsertOnSubmit(New tblCompanyNotificationExclusion_ALL With {
                    .lOCID = intCompanyID,
                    .lOLID = pobjAuthenticationToken.intLocationID,
                    .lCompanyID = intCompanyID,
                    .lCompanyNotificationTypeID = intTypeID,
                    .szInsertID = pobjAuthenticationToken.strLoginID,
                    .szLastUpdateID = pobjAuthenticationToken.strLoginID,
                    .dtInsertDate = Now.ToUniversalTime,
                    .dtLastSyncDate = Now.ToUniversalTime,
                    .dtLastUpdateDate = Now.ToUniversalTime,
                    .iConcurrencyID = 1})
            End If
        Next
        ' One SubmitChanges applies every queued insert and delete together; LINQ to SQL wraps
        ' them in a transaction when none is open, so a failure saves none of them.
        dcCompanyNotifications.SubmitChanges()

        ' Success is set only once the submit has returned.
        objResult.StatusCode = 1
        objResult.StatusMessage = "Success"
        Return objResult
    End Function

End Class
