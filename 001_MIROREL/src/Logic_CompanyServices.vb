Imports System
Imports System.Data.Linq.SqlClient
Imports HelperLibrary

''' <summary>
''' Handles reading and saving client-company service settings. Each public method catches its own
''' exceptions and reports the outcome through StatusCode and StatusMessage on the result: 1 means
''' success, 0 means the request was refused, and 999 means an exception was caught and logged.
''' </summary>
Public Class Logic_CompanyServices

#Region "Fields"
    ''' <summary>
    ''' Set once by the constructor. Every method opens a fresh data context from it, so no database
    ''' state is shared between calls.
    ''' </summary>
    Protected mstrConnectionString As String

#End Region

#Region "Properties"


#End Region

#Region "Constructor"

    Public Sub New(ByVal pstrConnectionString As String)
        mstrConnectionString = pstrConnectionString
    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    '''  Used to load company services settings for a client company
    ''' </summary>
    ''' <param name="pobjRequest_CompanyInfoOptions_Load"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function fn_CS_CompanyServices_Load(ByVal pobjRequest_CompanyInfoOptions_Load As Request_CompanyInfoOptions_Load) As Result_CompanyServices_Load

        Dim lobjResult_CompanyServices_Load As New Result_CompanyServices_Load

        Try

            ' Reads come from tblCompanyServiceSetting_Lists, while the save path writes to
            ' tblCompanyServiceSetting_ALLs.
            Dim lobjDatabase As New CompanyServiceSettings_DCDataContext(mstrConnectionString)

            ' The query is deferred and only runs when FirstOrDefault is called below.
            Dim lobjIQ_CompanyServices = (From CompanyServices In lobjDatabase.tblCompanyServiceSetting_Lists
                                Where CompanyServices.lClientCompanyID = pobjRequest_CompanyInfoOptions_Load.CompanyID
                                Select CompanyServices)

            With lobjResult_CompanyServices_Load

                ' When no row matches the company ID, CompanyServices is Nothing but StatusCode is
                ' still 1, so callers must check CompanyServices rather than rely on the status.
                ' When several rows match, only the first is returned.
                .CompanyServices = lobjIQ_CompanyServices.FirstOrDefault
                .StatusCode = 1
                .StatusMessage = "Success"

            End With

        Catch ex As Exception

            ' The full exception text, including the stack trace, is returned to the caller in
            ' StatusMessage.
            lobjResult_CompanyServices_Load.StatusCode = 999
            lobjResult_CompanyServices_Load.StatusMessage = ex.ToString

            Helper_EventLogger.CreateErrorLogEntry(Me.GetType.FullName, System.Reflection.MethodBase.GetCurrentMethod.Name, "Logic_CompanyServices_Load", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)

        End Try

        Return lobjResult_CompanyServices_Load

    End Function

    ''' <summary>
    ''' Handles saving updates from the company service settings page
    ''' </summary>
    ''' <param name="objAuthenticationToken"></param>
    ''' <param name="pobjRequest_CompanyServices_Save"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function fn_CS_CompanyServices_Save(objAuthenticationToken as Logic_VerifyAuthenticationToken, ByVal pobjRequest_CompanyServices_Save As Request_CompanyServices_Save) As Result_CompanyServices_Save

        Dim objResult_CompanyServices_Save As New Result_CompanyServices_Save

        Try

            ' Any exception thrown inside the helper, including one from SubmitChanges, lands in
            ' the catch below. That catch writes onto the empty result created above, not onto a
            ' partly filled one.
            objResult_CompanyServices_Save = fn_SaveCompanyServices(objAuthenticationToken, pobjRequest_CompanyServices_Save)

        Catch ex As Exception

            objResult_CompanyServices_Save.StatusCode = 999
            objResult_CompanyServices_Save.StatusMessage = ex.ToString

            Helper_EventLogger.CreateErrorLogEntry(Me.GetType.FullName, System.Reflection.MethodBase.GetCurrentMethod.Name, "Logic_CompanyServices_Save", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)

        End Try

        Return objResult_CompanyServices_Save

    End Function

    ''' <summary>
    ''' Saves updates to company services 
    ''' </summary>
    ''' <param name="pobjLogic_VerifyAuthentication"></param>
    ''' <param name="pobjRequest_CompanyServices_Save"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function fn_SaveCompanyServices(ByVal pobjLogic_VerifyAuthentication As Logic_VerifyAuthenticationToken, ByVal pobjRequest_CompanyServices_Save As Request_CompanyServices_Save) As Result_CompanyServices_Save

        Dim objResult_CompanyServices_Save As New Result_CompanyServices_Save

        Dim objDatabase As New CompanyServiceSettings_DCDataContext(mstrConnectionString)

        ' Deferred query: each Count and First call below runs its own query against the database.
        Dim odoIQ_Exists = (From CompanyService In objDatabase.tblCompanyServiceSetting_ALLs
                                  Where CompanyService.lClientCompanyID = pobjRequest_CompanyServices_Save.ClientCompanyID)

        Select Case pobjRequest_CompanyServices_Save.EditMode

            ' Add refuses with status 0 when any row already exists for the client company, so
            ' this branch never creates a second row.
            Case Common.Enums_SoltaZo.EditMode.Add 'INSERT

                If odoIQ_Exists.Count = 0 then

                    Dim nTblCompanyServiceSetting_Insert As New tblCompanyServiceSetting_ALL

                    With nTblCompanyServiceSetting_Insert

                        'Company ID - coming from client setup.  This is not actually what is being inserted...the lOCID is used in this case in the database tables
                        .lOCID = pobjLogic_VerifyAuthentication.intCompanyID
                        .lOLID = pobjLogic_VerifyAuthentication.intLocationID
                        ' Option type and client location are fixed values, the same as in the
                        ' Update branch's insert path.
                        .lOptionTypeID = 1
                        .lClientCompanyID = pobjRequest_CompanyServices_Save.ClientCompanyID
                        .lClientLocationID = 0
                        ' Option text 1 holds the company location ID and option text 2 holds the
                        ' user ID. The Update branch keeps this same mapping.
                        .szOptionText1 = pobjRequest_CompanyServices_Save.CompanyLocationID
                        .szOptionText2 = pobjRequest_CompanyServices_Save.UserID
                        .szInsertID = pobjLogic_VerifyAuthentication.strLoginID
                        .szLastUpdateID = pobjLogic_VerifyAuthentication.strLoginID
                        ' Each Now call is separate, so the three timestamps can differ slightly.
                        .dtInsertDate = Now.ToUniversalTime
                        .dtLastUpdateDate = Now.ToUniversalTime
                        .dtLastSyncDate = Now.ToUniversalTime
                        ' The concurrency ID starts at 1 and is never changed by the Update path
                        ' in this method.
                        .iConcurrencyID = 1
                    End With

                    objDatabase.tblCompanyServiceSetting_ALLs.InsertOnSubmit(nTblCompanyServiceSetting_Insert)

                Else

                    With objResult_CompanyServices_Save
                        .StatusCode = 0
                        .StatusMessage = "Service settings already exist for this company."
                    End With

                    Return objResult_CompanyServices_Save

                End If

            Case Common.Enums_SoltaZo.EditMode.Update 'UPDATE

                ' Update acts as an upsert: an existing row is edited, otherwise a new row is
                ' inserted exactly as in Add.
                If odoIQ_Exists.Count <> 0 Then

                    ' When several rows match, only the first is edited. Insert ID, insert date
                    ' and concurrency ID keep their stored values.
                    Dim nTblCompany_Update As tblCompanyServiceSetting_ALL = odoIQ_Exists.First

                    With nTblCompany_Update
                        .szOptionText1 = pobjRequest_CompanyServices_Save.CompanyLocationID
                        .szOptionText2 = pobjRequest_CompanyServices_Save.UserID
                        .szLastUpdateID = pobjLogic_VerifyAuthentication.strLoginID
                        .dtLastUpdateDate = Now.ToUniversalTime
                        .dtLastSyncDate = Now.ToUniversalTime
                    End With

                Else

                    Dim nTblCompanyServiceSetting_Insert As New tblCompanyServiceSetting_ALL

                    With nTblCompanyServiceSetting_Insert

                        'Company ID - coming from client setup.  This is not actually what is being inserted...the lOCID is used in this case in the database tables
                        .lOCID = pobjLogic_VerifyAuthentication.intCompanyID
                        .lOLID = pobjLogic_VerifyAuthentication.intLocationID
                        .lOptionTypeID = 1
                        .lClientCompanyID = pobjRequest_CompanyServices_Save.ClientCompanyID
                        .lClientLocationID = 0
                        .szOptionText1 = pobjRequest_CompanyServices_Save.CompanyLocationID
                        .szOptionText2 = pobjRequest_CompanyServices_Save.UserID
                        .szInsertID = pobjLogic_VerifyAuthentication.strLoginID
                        .szLastUpdateID = pobjLogic_VerifyAuthentication.strLoginID
                        .dtInsertDate = Now.ToUniversalTime
                        .dtLastUpdateDate = Now.ToUniversalTime
                        .dtLastSyncDate = Now.ToUniversalTime
                        .iConcurrencyID = 1
                    End With

                    objDatabase.tblCompanyServiceSetting_ALLs.InsertOnSubmit(nTblCompanyServiceSetting_Insert)

                End If

            Case Common.Enums_SoltaZo.EditMode.Delete 'DELETE

                ' Delete removes only the first matching row. When none exists, it returns status
                ' 0 and nothing is submitted.
                If odoIQ_Exists.Count <> 0 Then

                    Dim nTblCompany_Update As tblCompanyServiceSetting_ALL = odoIQ_Exists.First

                    objDatabase.tblCompanyServiceSetting_ALLs.DeleteOnSubmit(nTblCompany_Update)

                Else

                    With objResult_CompanyServices_Save
                        .StatusCode = 0
                        .StatusMessage = "Could not locate service settings for this company."
                    End With

                    Return objResult_CompanyServices_Save

                End If

            ' Any other edit mode returns status 0 before the database is changed.
            Case Else

                With objResult_CompanyServices_Save
                    .StatusCode = 0
                    .StatusMessage = "Edit mode is invalid."
                End With

                Return objResult_CompanyServices_Save

        End Select

        ' Only the Add insert path, both Update paths and the Delete-with-row path reach this
        ' line. All pending changes are sent in this one call, and a failure throws to the caller
        ' instead of setting a status.
        objDatabase.SubmitChanges()

        With objResult_CompanyServices_Save

            'Update was processed succesfully
            .StatusCode = 1
            .StatusMessage = "Success"

        End With

        Return objResult_CompanyServices_Save

    End Function

#End Region

End Class
