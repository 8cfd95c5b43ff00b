Imports System.Collections.ObjectModel
Imports Common.Enums_SoltaZo

Partial Public Class Logic_CompanyPasswordRestrictions

    ''' <summary>
    ''' Each restriction becomes the company's row of dbo.tblPasswordRestrictionDetail for its option,
    ''' under the company's dbo.tblPasswordRestrictionMaster row (made on the first save). Add and
    ''' Update keep the value with lEditMode 1; Delete keeps lEditMode 3, which hides the global
    ''' restriction from the company. Each change is noted in the company options history, and the
    ''' result carries the company's restrictions as they now stand.
    ''' </summary>
    Private Function fn_PasswordRestrictions_Save(ByVal pcolRestrictions As ObservableCollection(Of Model_CompanyPasswordRestriction_Save)) As Result_CompanyPasswordRestriction_Save
        Dim objResult As New Result_CompanyPasswordRestriction_Save
        ' No Try here: a failure in any query or submit goes up to the caller.
        Dim objFeat_PasswordRestriction_DCDataContext As New Feat_PasswordRestriction_DCDataContext(mstrConnectionString)
        Dim objCompanyOptionsHistory_DCDataContext As New CompanyOptionsHistory_DCDataContext(mstrConnectionString)
        ' Company and login come from the token the class holds, never from the request, so a save
        ' always applies to the caller's own company.
        Dim intCompanyID As Integer = mobjLogic_VerifyAuthenticationToken.intCompanyID
        Dim strLoginID As String = mobjLogic_VerifyAuthenticationToken.strLoginID

        Dim objMaster As tblPasswordRestrictionMaster_All = (From Master In objFeat_PasswordRestriction_DCDataContext.tblPasswordRestrictionMaster_Alls
                                                             Where Master.lOCID = intCompanyID).FirstOrDefault
        ' On the first save the master is inserted and submitted at once, so the
        ' lPasswordRestrictionMasterID that new details copy below comes from the stored row.
        If objMaster Is Nothing Then
            objMaster = New tblPasswordRestrictionMaster_All With {.lOCID = intCompanyID, .lOLID = mobjLogic_VerifyAuthenticationToken.intLocationID, .bytEnabled = True,
                .szInsertID = strLoginID, .szLastUpdateID = strLoginID, .dtInsertDate = Now.ToUniversalTime, .dtLastSyncDate = Now.ToUniversalTime, .dtLastUpdateDate = Now.ToUniversalTime, .iConcurrencyID = 1}
            objFeat_PasswordRestriction_DCDataContext.tblPasswordRestrictionMaster_Alls.InsertOnSubmit(objMaster)
            objFeat_PasswordRestriction_DCDataContext.SubmitChanges()
        End If

        For Each objRestriction As Model_CompanyPasswordRestriction_Save In pcolRestrictions
            Dim intOptionID As Integer = objRestriction.PasswordOptionID
            ' Finds the company's existing detail for this option; a found row is updated in
            ' place, so each option keeps one row whatever its edit mode.
            Dim objDetail As tblPasswordRestrictionDetail_All = (From Detail In objFeat_PasswordRestriction_DCDataContext.tblPasswordRestrictionDetail_Alls
                                                                 Where Detail.lOCID = intCompanyID And Detail.lPasswordOptionID = intOptionID).FirstOrDefault
            If objDetail Is Nothing Then
                ' A new detail gets only its keys and insert fields here; the With below fills
                ' value, edit mode and update fields for new and found rows alike.
                objDetail = New tblPasswordRestrictionDetail_All With {.lOCID = intCompanyID, .lOLID = mobjLogic_VerifyAuthenticationToken.intLocationID, .lPasswordOptionID = intOptionID,
                    .lPasswordRestrictionMasterID = objMaster.lPasswordRestrictionMasterID, .szInsertID = strLoginID, .dtInsertDate = Now.ToUniversalTime, .iConcurrencyID = 1}
                objFeat_PasswordRestriction_DCDataContext.tblPasswordRestrictionDetail_Alls.InsertOnSubmit(objDetail)
            End If
            With objDetail
                .szValue = objRestriction.Value.ToString
                ' Delete stores 3 and every other edit mode 1; e.g. option 4 saved with
                ' EditMode.Delete keeps its row, now with lEditMode 3, rather than losing it.
                .lEditMode = If(objRestriction.EditMode = EditMode.Delete, 3, 1)
                .szLastUpdateID = strLoginID
                .dtLastSyncDate = Now.ToUniversalTime
                .dtLastUpdateDate = Now.ToUniversalTime
            End With
            ' One history row per restriction, e.g. option 4 deleted with value 8 gives "Password
            ' restriction 4 Delete: 8".
            objCompanyOptionsHistory_DCDataContext.tblCompanyOptionsHistory_Alls.InsertOnSubmit(fn_CreateHistoryRecord("Password restriction " & intOptionID & " " & objRestriction.EditMode.ToString & ": " & objRestriction.Value))
        Next
        ' Details are submitted before the history, in two separate submits on two contexts.
        objFeat_PasswordRestriction_DCDataContext.SubmitChanges()
        objCompanyOptionsHistory_DCDataContext.SubmitChanges()

        With objResult
            ' Read again through fn_PasswordRestrictions after both submits, so the result shows
            ' the stored state.
            .Col_CurrentPasswordRestrictions = fn_PasswordRestrictions()
            .StatusCode = 1
            .StatusMessage = "Success"
        End With
        Return objResult
    End Function

End Class
