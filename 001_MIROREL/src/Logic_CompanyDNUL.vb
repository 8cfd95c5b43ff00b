' Manages one company's list of outsource vendors it should not use for a given client company,
' reading and writing that list through LINQ to SQL data contexts built from the stored connection
' string. The two public entry points wrap private workers: Load builds both the full vendor list
' and the active do-not-use list, while Save adds or soft-deletes one entry, submits it, and then
' reruns the same two loaders so the caller gets refreshed lists. Results carry StatusCode 1 on
' success, 0 for a handled rejection in Save, and 999 when an exception is caught and written to
' the event log. Vendor rows are scoped to the company ID taken from the authentication token.
Imports System.Collections.ObjectModel
Imports HelperLibrary.Helper_EventLogger
Imports System.Reflection.MethodBase


Public Class Logic_CompanyDNUL

    ''' <summary>
    ''' Connection string shared by every data context the class creates; it is set once in the
    ''' constructor.
    ''' </summary>
    Protected mstrConnectionString As String


    Public Sub New(ByVal pstrConnectionString As String)

        mstrConnectionString = pstrConnectionString

    End Sub

    ''' <summary>
    ''' Fills both collections for the requested CompanyID, which the loaders treat as the client
    ''' company, while the caller's own company comes from the token. An exception keeps whatever
    ''' collection was already assigned and replaces the status with 999 and the full exception
    ''' text.
    ''' </summary>
    Public Function fn_CDNUL_CompanyDNUL_Load(ByVal objAuthenticationToken As Logic_VerifyAuthenticationToken,
                                            pobjRequest_CompanyMaintenance_Load As Request_CompanyInfoOptions_Load) As Result_CompanyDNUL_Load

        Dim robjResult_CompanyMaintenance_Load As New Result_CompanyDNUL_Load
        Try

            With robjResult_CompanyMaintenance_Load
                .Col_Vendors = fn_LoadCompanyRelatedVendors(objAuthenticationToken, pobjRequest_CompanyMaintenance_Load.CompanyID)
                .Col_DoNotUseVendors = fn_LoadOutsourceDoNotUseList(objAuthenticationToken, pobjRequest_CompanyMaintenance_Load.CompanyID)

                .StatusCode = 1
                .StatusMessage = "Success"
            End With
        Catch ex As Exception
            robjResult_CompanyMaintenance_Load.StatusCode = 999
            robjResult_CompanyMaintenance_Load.StatusMessage = ex.ToString
            ' Logs the type name, method name, a fixed label, the stack trace and the message as
            ' an error entry; the result is still returned to the caller rather than rethrown.
            CreateErrorLogEntry(Me.GetType().FullName, System.Reflection.MethodInfo.GetCurrentMethod().Name, "Logic_CompanyDNUL_Load", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)
        End Try
        Return robjResult_CompanyMaintenance_Load
    End Function

    Public Function fn_CDNUL_CompanyDNUL_Save(ByVal objAuthenticationToken As Logic_VerifyAuthenticationToken,
                                          ByVal pobjRequest_Company_DNUL_Save As Request_CompanyDNUL_Save) As Result_CompanyDNUL_Save
        Dim objResult_Company_DNUL_Save As New Result_CompanyDNUL_Save
        Try
            ' If the worker throws, this assignment never happens, so the catch block sets the
            ' status on the fresh result created above, which carries no vendor lists.
            objResult_Company_DNUL_Save = fn_SaveOutsourceDoNotUseList(objAuthenticationToken, pobjRequest_Company_DNUL_Save)
        Catch ex As Exception
            objResult_Company_DNUL_Save.StatusCode = 999
            objResult_Company_DNUL_Save.StatusMessage = ex.ToString
            CreateErrorLogEntry(Me.GetType().FullName, System.Reflection.MethodInfo.GetCurrentMethod().Name, "Logic_Company_DNUL_Save", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)
        End Try
        Return objResult_Company_DNUL_Save
    End Function


    ''' <summary>
    ''' Returns the active do-not-use entries: vendors belonging to the token's company that have an
    ''' entry for this client company with bytDisabled = 1, sorted by company name.
    ''' </summary>
    Private Function fn_LoadOutsourceDoNotUseList(ByVal pobjLogic_VerifyAuthentication As Logic_VerifyAuthenticationToken, ByVal pClientCompanyID As Integer) As ObservableCollection(Of Model_CompanyVendorList)
        Dim odcVendors As New ViewRelatedOutsourceUsers_DCDataContext(mstrConnectionString)

        Dim odcDoNotUseList As New OutsourceDoNotUseList_DCDataContext(mstrConnectionString)

        ' The whole view is read into memory here, so the join below runs as LINQ to Objects,
        ' enumerating the do-not-use table and applying the company filter on the client side.
        Dim RelatedOutsourceUsers As New ObservableCollection(Of viewRelatedOutsourceUser_ALL)((From RelatedOutsourceUser In odcVendors.viewRelatedOutsourceUser_ALLs
                                                                                                Select RelatedOutsourceUser).ToList)

        Return New ObservableCollection(Of Model_CompanyVendorList)((From RelatedOutsourceUser In RelatedOutsourceUsers
                Group Join Outsource In odcDoNotUseList.tblOutsourceDoNotUseList_ALLs
                On RelatedOutsourceUser.lRelatedOutsourceUsersID Equals
                Outsource.lRelatedOutsourceUsersID Into Group
                From DoNotUse In
                    Group.Where(Function(x) x.bytDisabled = 1 AndAlso x.lClientCompanyID = pClientCompanyID)
                Where RelatedOutsourceUser.lCompanyID = pobjLogic_VerifyAuthentication.intCompanyID
                Order By RelatedOutsourceUser.szCompanyName
                Select New Model_CompanyVendorList With
                    {
                        .OutsourceDoNotUseListID = If(DoNotUse Is Nothing, String.Empty, DoNotUse.sOutsourceDoNotUseListID),
                        .CompanyID = RelatedOutsourceUser.lCompanyID,
                        .CompanyName = RelatedOutsourceUser.szCompanyName,
                        .LocationName = RelatedOutsourceUser.szLocationName,
                        .Vendor = RelatedOutsourceUser.szFullName,
                        .RelatedOutsourceUsersID = RelatedOutsourceUser.lRelatedOutsourceUsersID,
                        .LastUpdateID = If(DoNotUse Is Nothing, 0, DoNotUse.szLastUpdateID),
                        .LastUpdateDate = If(DoNotUse Is Nothing, String.Empty, DoNotUse.dtLastUpdateDate),
                        .Note = If(DoNotUse Is Nothing, String.Empty, DoNotUse.szNote),
                        .Disabled = If(DoNotUse Is Nothing, 0, DoNotUse.bytDisabled)
                        }).ToList)
    End Function

    ''' <summary>
    ''' Returns the vendors of the token's company sorted by full name, carrying only identity
    ''' fields; the do-not-use data only shapes the join and is not copied into the result.
    ''' </summary>
    Private Function fn_LoadCompanyRelatedVendors(ByVal pobjLogic_VerifyAuthentication As Logic_VerifyAuthenticationToken, ByVal pClientCompanyID As Integer) As ObservableCollection(Of Model_CompanyVendorList)
        Dim odcVendors As New ViewRelatedOutsourceUsers_DCDataContext(mstrConnectionString)

        Dim odcDoNotUse As New OutsourceDoNotUseList_DCDataContext(mstrConnectionString)

        Dim RelatedOutsourceUsers = New ObservableCollection(Of viewRelatedOutsourceUser_ALL)((From RelatedOutsourceUser In odcVendors.viewRelatedOutsourceUser_ALLs
                                                                                        Select RelatedOutsourceUser).ToList)

        Return New ObservableCollection(Of Model_CompanyVendorList)((From RelatedOutsourceUser In RelatedOutsourceUsers
                Group Join Outsource In odcDoNotUse.tblOutsourceDoNotUseList_ALLs
                On RelatedOutsourceUser.lRelatedOutsourceUsersID Equals Outsource.lRelatedOutsourceUsersID Into Group
                From DoNotUse In Group.Where(Function(x) (x.sOutsourceDoNotUseListID Is Nothing OrElse Not x.bytDisabled = 0) AndAlso
                                                 x.lClientCompanyID = pClientCompanyID).DefaultIfEmpty
                Where RelatedOutsourceUser.lCompanyID = pobjLogic_VerifyAuthentication.intCompanyID
                Order By RelatedOutsourceUser.szFullName
                Select New Model_CompanyVendorList With
                        {
                            .CompanyID = RelatedOutsourceUser.lCompanyID,
                            .CompanyName = RelatedOutsourceUser.szCompanyName,
                            .LocationName = RelatedOutsourceUser.szLocationName,
                            .Vendor = RelatedOutsourceUser.szFullName,
                            .RelatedOutsourceUsersID = RelatedOutsourceUser.lRelatedOutsourceUsersID
                        }).ToList)
    End Function

    Private Function fn_SaveOutsourceDoNotUseList(ByVal pobjLogic_VerifyAuthentication As Logic_VerifyAuthenticationToken, pobjRequest_Company_DNUL_Save As Request_CompanyDNUL_Save) As Result_CompanyDNUL_Save
        Dim robjResult_CompanyDNUL_Save As New Result_CompanyDNUL_Save
        Dim odcOutsourceDoNotUseList As New OutsourceDoNotUseList_DCDataContext(mstrConnectionString)

        ' Looks up an existing entry for this vendor, this client company and the caller's
        ' company. FirstOrDefault gives Nothing when none exists, and only the first match is used
        ' if several exist.
        Dim objOutsourceDoNotUse = (From Outsource In odcOutsourceDoNotUseList.tblOutsourceDoNotUseList_ALLs
                                    Where Outsource.lRelatedOutsourceUsersID = pobjRequest_Company_DNUL_Save.RelatedOutsourceUsersID And
                                        Outsource.lClientCompanyID = pobjRequest_Company_DNUL_Save.ClientCompanyID And
                                        Outsource.lOCID = pobjLogic_VerifyAuthentication.intCompanyID).FirstOrDefault
        Select Case pobjRequest_Company_DNUL_Save.EditMode
            ' Add reuses an existing row, including one previously soft-deleted, by setting
            ' bytDisabled back to 1, so a repeated Add updates the same row instead of inserting
            ' another.
            Case Common.Enums_SoltaZo.EditMode.Add
                If objOutsourceDoNotUse IsNot Nothing Then
                    With objOutsourceDoNotUse
                        .bytDisabled = 1
                        .szNote = pobjRequest_Company_DNUL_Save.Note
                        .dtLastUpdateDate = Now.ToUniversalTime
                        .dtLastSyncDate = Now.ToUniversalTime
                        .szLastUpdateID = pobjLogic_VerifyAuthentication.strLoginID
                    End With
                Else
                    ' New rows get a GUID string key, the caller's login as both insert and update
                    ' ID, UTC times, and iConcurrencyID starting at 1; the insert is only queued
                    ' and reaches the database at SubmitChanges.
                    Dim objNewDoNotUseVendor As New tblOutsourceDoNotUseList_ALL
                    With objNewDoNotUseVendor
                        .sOutsourceDoNotUseListID = Guid.NewGuid.ToString
                        .lOCID = pobjLogic_VerifyAuthentication.intCompanyID
                        .lOLID = 0
                        .lRelatedOutsourceUsersID = pobjRequest_Company_DNUL_Save.RelatedOutsourceUsersID
                        .lClientCompanyID = pobjRequest_Company_DNUL_Save.ClientCompanyID
                        .bytDisabled = 1
                        .szNote = pobjRequest_Company_DNUL_Save.Note
                        .szInsertID = pobjLogic_VerifyAuthentication.strLoginID
                        .szLastUpdateID = pobjLogic_VerifyAuthentication.strLoginID
                        .dtInsertDate = Now.ToUniversalTime
                        .dtLastUpdateDate = Now.ToUniversalTime
                        .dtLastSyncDate = Now.ToUniversalTime
                        .iConcurrencyID = 1
                    End With
                    odcOutsourceDoNotUseList.tblOutsourceDoNotUseList_ALLs.InsertOnSubmit(objNewDoNotUseVendor)
                End If
            ' Delete is a soft delete: the row stays with bytDisabled = 0, which the do-not-use
            ' loader filters out, and the existing note is kept.
            Case Common.Enums_SoltaZo.EditMode.Delete
                If objOutsourceDoNotUse IsNot Nothing Then
                    With objOutsourceDoNotUse
                        .bytDisabled = 0
                        .dtLastUpdateDate = Now.ToUniversalTime
                        .dtLastSyncDate = Now.ToUniversalTime
                        .szLastUpdateID = pobjLogic_VerifyAuthentication.strLoginID
                    End With
                Else
                    ' Returning here skips SubmitChanges, so nothing is written and neither list
                    ' is loaded.
                    With robjResult_CompanyDNUL_Save
                        .StatusCode = 0
                        .StatusMessage = "Could not find the selected item."
                    End With
                    Return robjResult_CompanyDNUL_Save
                End If
            Case Else
                ' Any EditMode other than Add or Delete is rejected with status 0 before anything
                ' is queued, so SubmitChanges is never reached.
                With robjResult_CompanyDNUL_Save
                    .StatusCode = 0
                    .StatusMessage = "Invalid Edit Mode."
                End With
                Return robjResult_CompanyDNUL_Save
        End Select

        ' Writes the pending update or insert in one submit; the lists are then reloaded through
        ' new contexts so they reflect the saved state.
        odcOutsourceDoNotUseList.SubmitChanges()
        With robjResult_CompanyDNUL_Save
            .Col_Vendors = fn_LoadCompanyRelatedVendors(pobjLogic_VerifyAuthentication, pobjRequest_Company_DNUL_Save.ClientCompanyID)
            .Col_DoNotUseVendors = fn_LoadOutsourceDoNotUseList(pobjLogic_VerifyAuthentication, pobjRequest_Company_DNUL_Save.ClientCompanyID)
            .StatusCode = 1
            .StatusMessage = "Success"
        End With
        Return robjResult_CompanyDNUL_Save
    End Function


End Class
