' Handles load, save and delete requests for the addresses linked to a client company location.
' The company always comes from the authentication token and the location from the request. Each
' public entry point wraps its work in a Try block: success sets status 1, and any exception sets
' status 999 with the exception text and writes an event log entry. Every database step opens a
' new data context from the connection string given to the constructor. After a save or delete,
' both lists are reloaded so the caller gets the current state in one reply. Deletion is soft,
' setting bytDeleted to 1, and both load queries keep only rows where bytDeleted is 0.
Imports System.ServiceModel
Imports System.Collections.ObjectModel
Imports HelperLibrary

Public Class Logic_LocationFormAddress

    ' The LorvoVik DB Connection String
    Protected mstrConnectionString As String


    ' ------------------------------------------------------------------------------------
    ' ------------------------- Load Function
    ' ------------------------------------------------------------------------------------
    ' ------ Add and Edit

    Sub New(ByVal pstrConnectionString As String)
        ' Every private method builds its own data context from this string, so the instance
        ' cannot reach the database without it.
        mstrConnectionString = pstrConnectionString
    End Sub

    ''' <summary>
    ''' Loads all the location addresses and valid addresses for this location
    ''' </summary>
    Public Function fn_CLFA_FormAddressLoad(ByVal pobjAuthenticationToken As Logic_VerifyAuthenticationToken, ByVal pobjRequest_LocationFormAddress_Load As Request_LocationFormAddress_Load) As Result_LocationFormAddress_Load

        ' The response is created before the Try so the Catch block can still fill in the status
        ' and return it.
        Dim objResponse_LocationFormAddress_Load As New Result_LocationFormAddress_Load

        Try

            With objResponse_LocationFormAddress_Load

                ' Load Forms and Addresses
                .Col_Forms = fn_FormsListLoad(pobjAuthenticationToken.intCompanyID, pobjRequest_LocationFormAddress_Load.ClientCompanyLocationID)
                ' Both lists use the same company and location, so the forms offered and the
                ' addresses shown stay consistent with each other.
                .Col_AddressList = fn_FormAddressesLoad(pobjAuthenticationToken.intCompanyID, pobjRequest_LocationFormAddress_Load.ClientCompanyLocationID)

                .StatusCode = 1
                .StatusMessage = "Success"

            End With

        Catch ex As Exception

            objResponse_LocationFormAddress_Load.StatusCode = 999
            objResponse_LocationFormAddress_Load.StatusMessage = ex.ToString
            ' The caller already received the full exception text in StatusMessage; the log entry
            ' records the stack trace and message separately under the
            ' "Logic_Location_FormAddress_Load" label.
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, System.Reflection.MethodBase.GetCurrentMethod().Name, "Logic_Location_FormAddress_Load", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)

        End Try

        Return objResponse_LocationFormAddress_Load

    End Function


    ' ------ Save
    Public Function fn_CLFA_FormAddressSave(ByVal pobjAuthenticationToken As Logic_VerifyAuthenticationToken, ByVal pobjRequest_LocationFormAddress_Save As Request_LocationFormAddress_Save) As Result_LocationFormAddress_Save

        ' On success this instance is replaced by the worker's result. If the worker throws, the
        ' assignment never happens, so the Catch writes onto this empty instance and neither list
        ' is filled.
        Dim objResponse_LocationFormAddress_Save As New Result_LocationFormAddress_Save

        Try

            objResponse_LocationFormAddress_Save = fn_FormAddressSave(pobjAuthenticationToken, pobjRequest_LocationFormAddress_Save)

        Catch ex As Exception

            objResponse_LocationFormAddress_Save.StatusCode = 999
            objResponse_LocationFormAddress_Save.StatusMessage = ex.ToString
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, System.Reflection.MethodBase.GetCurrentMethod().Name, "Logic_Location_FormAddress_Save", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)

        End Try

        Return objResponse_LocationFormAddress_Save

    End Function

    ' ------ Delete
    Public Function fn_CLFA_FormAddressDelete(ByVal pobjAuthenticationToken As Logic_VerifyAuthenticationToken, ByVal pobjRequest_LocationFormAddress_Delete As Request_LocationFormAddress_Delete) As Result_LocationFormAddress_Delete

        Dim objResponse_LocationFormAddress_Delete As New Result_LocationFormAddress_Delete

        Try

            ' As with save, a thrown exception leaves the fresh instance in place with no lists,
            ' and only the 999 status and message are set.
            objResponse_LocationFormAddress_Delete = fn_FormAddressDelete(pobjAuthenticationToken, pobjRequest_LocationFormAddress_Delete)

        Catch ex As Exception

            objResponse_LocationFormAddress_Delete.StatusCode = 999
            objResponse_LocationFormAddress_Delete.StatusMessage = ex.ToString
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType().FullName, System.Reflection.MethodBase.GetCurrentMethod().Name, "Logic_Location_FormAddress_Delete", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)

        End Try

        Return objResponse_LocationFormAddress_Delete

    End Function

    ' ------ General
    Private Function fn_FormAddressesLoad(ByVal pintCompanyID As Integer, ByVal pintClientCompanyLocationID As Integer) As ObservableCollection(Of viewAddressMaintenance_List)

        ' Reads the address view for one company and location, leaving out soft-deleted rows; this
        ' is the list each public call returns as Col_AddressList.
        Dim objFeat_LocationFormAddress_DCDataContext As New Feat_LocationFormAddress_DCDataContext(mstrConnectionString)

        Dim AddressList = From Address In objFeat_LocationFormAddress_DCDataContext.viewAddressMaintenance_Lists Where Address.lOCID = pintCompanyID And Address.lOLID = pintClientCompanyLocationID And Address.bytDeleted = 0

        ' ToList runs the query now, so the returned collection no longer depends on the local
        ' data context.
        Return New ObservableCollection(Of viewAddressMaintenance_List)(AddressList.ToList)

    End Function

    ''' <summary>
    ''' Always inserts a new row and never updates an existing one. The ValidAddressMaintenanceID
    ''' ties the address to a form from the valid list, so that form drops out of fn_FormsListLoad
    ''' afterwards.
    ''' </summary>
    Private Function fn_FormAddressSave(ByVal pobjAuthenticationToken As Logic_VerifyAuthenticationToken, ByVal pobjRequest_LocationFormAddress_Save As Request_LocationFormAddress_Save) As Result_LocationFormAddress_Save

        Dim objResponse_LocationFormAddress_Save As New Result_LocationFormAddress_Save
        Dim objFeat_LocationFormAddress_DCDataContext As New Feat_LocationFormAddress_DCDataContext(mstrConnectionString)
        Dim objtblAddressMaintenance_ALL As New tblAddressMaintenance_ALL

        With objtblAddressMaintenance_ALL

            .lValidAddressMaintenanceID = pobjRequest_LocationFormAddress_Save.ValidAddressMaintenanceID
            .lOCID = pobjAuthenticationToken.intCompanyID
            .lOLID = pobjRequest_LocationFormAddress_Save.ClientCompanyLocationID
            .szAddress1 = pobjRequest_LocationFormAddress_Save.AddressOne
            .szAddress2 = pobjRequest_LocationFormAddress_Save.AddressTwo
            .szCity = pobjRequest_LocationFormAddress_Save.City
            .szZipcode = pobjRequest_LocationFormAddress_Save.Zipcode
            .szCounty = pobjRequest_LocationFormAddress_Save.County
            .lStateID = pobjRequest_LocationFormAddress_Save.StateID
            .lCountryID = pobjRequest_LocationFormAddress_Save.CountryID
            .bytDeleted = 0
            .szInsertID = pobjAuthenticationToken.strLoginID
            .szLastUpdateID = pobjAuthenticationToken.strLoginID
            ' Insert, update and sync dates are stored in UTC; each reads the clock separately, so
            ' they can differ by a few ticks.
            .dtInsertDate = Now.ToUniversalTime
            .dtLastUpdateDate = Now.ToUniversalTime
            .dtLastSyncDate = Now.ToUniversalTime
            ' A new row starts its concurrency counter at 1.
            .iConcurrencyID = 1

        End With

        objFeat_LocationFormAddress_DCDataContext.tblAddressMaintenance_ALLs.InsertOnSubmit(objtblAddressMaintenance_ALL)
        ' The insert must be committed before the reloads below, because they use fresh data
        ' contexts that read only what is in the database.
        objFeat_LocationFormAddress_DCDataContext.SubmitChanges()

        ' Send Back the New Address List
        objResponse_LocationFormAddress_Save.Col_Forms = fn_FormsListLoad(pobjAuthenticationToken.intCompanyID, pobjRequest_LocationFormAddress_Save.ClientCompanyLocationID)
        objResponse_LocationFormAddress_Save.Col_AddressList = fn_FormAddressesLoad(pobjAuthenticationToken.intCompanyID, pobjRequest_LocationFormAddress_Save.ClientCompanyLocationID)

        With objResponse_LocationFormAddress_Save
            .StatusCode = 1
            .StatusMessage = "Success"
        End With

        Return objResponse_LocationFormAddress_Save


    End Function

    Private Function fn_FormAddressDelete(ByVal pobjAuthenticationToken As Logic_VerifyAuthenticationToken, ByVal pobjRequest_LocationFormAddress_Delete As Request_LocationFormAddress_Delete) As Result_LocationFormAddress_Delete

        Dim objResponse_LocationFormAddress_Delete As New Result_LocationFormAddress_Delete
        Dim objFeat_LocationFormAddress_DCDataContext As New Feat_LocationFormAddress_DCDataContext(mstrConnectionString)

        ' The row is matched by address ID and the token's company, not by location, so a request
        ' can only reach rows of the caller's own company.
        Dim AddressList = From Address In objFeat_LocationFormAddress_DCDataContext.tblAddressMaintenance_ALLs Where Address.lAddressMaintenanceID = pobjRequest_LocationFormAddress_Delete.AddressMaintenanceID And Address.lOCID = pobjAuthenticationToken.intCompanyID

        ' Count and First each run their own query against the table.
        If AddressList.Count > 0 Then

            Dim objtblAddressMaintenance_ALL = AddressList.First
            ' The row is kept but flagged, and both load queries then skip it.
            objtblAddressMaintenance_ALL.bytDeleted = 1
            objtblAddressMaintenance_ALL.dtLastUpdateDate = Now.ToUniversalTime
            objtblAddressMaintenance_ALL.szLastUpdateID = pobjAuthenticationToken.strLoginID
            objFeat_LocationFormAddress_DCDataContext.SubmitChanges()

            With objResponse_LocationFormAddress_Delete
                .StatusCode = 1
                .StatusMessage = "Success"
            End With

        Else

            With objResponse_LocationFormAddress_Delete
                ' Status 0 means the row was not found, as distinct from 1 for success and 999 for
                ' an exception; the lists below are still reloaded in this case.
                .StatusCode = 0
                .StatusMessage = "Failed to locate form address."
            End With

        End If

        ' Send Back the New Address List
        objResponse_LocationFormAddress_Delete.Col_Forms = fn_FormsListLoad(pobjAuthenticationToken.intCompanyID, pobjRequest_LocationFormAddress_Delete.ClientCompanyLocationID)
        objResponse_LocationFormAddress_Delete.Col_AddressList = fn_FormAddressesLoad(pobjAuthenticationToken.intCompanyID, pobjRequest_LocationFormAddress_Delete.ClientCompanyLocationID)

        Return objResponse_LocationFormAddress_Delete

    End Function

    ''' <summary>
    ''' Returns the valid forms not yet used by an active address at this location, sorted by form
    ''' name. For example, if forms A, B and C exist and the location has one active address using
    ''' B, the result is A and C. If that address is soft-deleted, B appears again.
    ''' </summary>
    Private Function fn_FormsListLoad(ByVal pintCompanyID As Integer, ByVal pintClientCompanyLocationID As Integer) As ObservableCollection(Of tblValidAddressMaintenance_List)

        Dim objFeat_LocationFormAddress_DCDataContext As New Feat_LocationFormAddress_DCDataContext(mstrConnectionString)

        ' This selects only the form IDs, which act as the exclusion set for the next query.
        Dim UsedFormsList = From Address In objFeat_LocationFormAddress_DCDataContext.tblAddressMaintenance_ALLs Where Address.lOCID = pintCompanyID And Address.lOLID = pintClientCompanyLocationID And Address.bytDeleted = 0 Select Address.lValidAddressMaintenanceID

        ' The used-ID query is compared with lAddressMaintenanceID on the valid list, and LINQ to
        ' SQL merges both into one SQL statement when ToList runs.
        Dim FormsList = From ValidAddress In objFeat_LocationFormAddress_DCDataContext.tblValidAddressMaintenance_Lists Where (UsedFormsList.Contains(ValidAddress.lAddressMaintenanceID) = False) Order By ValidAddress.szAddressMaintenanceFormName

        Return New ObservableCollection(Of tblValidAddressMaintenance_List)(FormsList.ToList)

    End Function

End Class
