Imports System.Data.Linq.SqlClient
Imports HelperLibrary

Partial Public Class Logic_DoNotUseList
    ''' <summary>
    ''' Connection string that each method in this class hands to a new data context.
    ''' </summary>
    Protected mstrConnectionString As String
    ''' <summary>
    ''' Supplies the login ID recorded as the actor on saves and closes; it is set only by the
    ''' two-argument constructor, so fn_Save and fn_Close need that constructor to get past the
    ''' token read.
    ''' </summary>
    Protected mobjToken As Logic_VerifyAuthenticationToken

#Region " Constructors "
    Public Sub New(pstrConnectionString As String)
        mstrConnectionString = pstrConnectionString
    End Sub
    Public Sub New(pstrConnectionString As String, pobjToken As Logic_VerifyAuthenticationToken)
        mstrConnectionString = pstrConnectionString
        mobjToken = pobjToken
    End Sub
#End Region

#Region " Wrapper Functions "
    ''' <summary>
    ''' Loads the do-not-use data for the client company named in the request.
    ''' </summary>
    Public Function fn_DNU_Load(pobjRequest As Request_DoNotUseList_Load) As Result_DoNotUseList_Load
        Return fn_Load(pobjRequest.IRepoClientCompanyID)
    End Function
    Public Function fn_DNU_Save(pobjRequest As Request_DoNotUseList_Save) As Result_DoNotUseList_Save
        Return fn_Save(pobjRequest)
    End Function
    Public Function fn_DNU_Close(pobjRequest As Request_DoNotUseList_Close) As Result_DoNotUseList_Close
        Return fn_Close(pobjRequest)
    End Function
#End Region

#Region " Primary Functions "
    ''' <summary>
    ''' Hands the close to a stored procedure, keyed by the client company, the agent and the
    ''' caller's login ID.
    ''' </summary>
    Private Function fn_Close(pobjRequest As Request_DoNotUseList_Close) As Result_DoNotUseList_Close

        Dim objResult As New Result_DoNotUseList_Close


        Try

            Dim dcStorageFacility As New Feat_LenderDoNotUseList_DCDataContext(mstrConnectionString)

            ' objResult's StatusCode and StatusMessage are passed as the last two arguments, so
            ' any values the procedure writes there become the returned status.
            dcStorageFacility.procLenderDoNotUseList_Close(pobjRequest.IRepoClientCompanyID, pobjRequest.AgentID, mobjToken.strLoginID, objResult.StatusCode, objResult.StatusMessage)

        Catch ex As Exception

            ' Status 999 marks any exception; the full exception text goes back to the caller and
            ' the stack trace goes to the event log.
            objResult.StatusCode = 999
            objResult.StatusMessage = ex.ToString
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType.FullName, System.Reflection.MethodBase.GetCurrentMethod.Name, "Logic Do Not Use List", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)

        End Try

        Return objResult

    End Function
    ''' <summary>
    ''' Adds or removes lender-to-agent do-not-use rows for every agent ID in the request, then
    ''' reloads the lists so the caller gets the current state.
    ''' </summary>
    Private Function fn_Save(pobjRequest As Request_DoNotUseList_Save) As Result_DoNotUseList_Save

        Dim objResult As New Result_DoNotUseList_Save

        Try

            ' An empty agent list returns status 1 at once, with no database work, no message and
            ' no reloaded lists.
            If pobjRequest.Col_Agents.Count = 0 Then

                objResult.StatusCode = 1
                Return objResult

            End If


            Dim dcDoNotUse As New RCAgentDNU_DCDataContext(mstrConnectionString)

            ' An edit mode that is neither Add nor Delete changes nothing, but it still falls
            ' through to the reload and reports success.
            If pobjRequest.EditMode = Common.Enums_SoltaZo.EditMode.Add Then

                For Each intAgentID As Int32 In pobjRequest.Col_Agents

                    'First check the DB to see if this record already exists. Only add it if it does not.
                    Dim RecordExists As tblRCAgentDNU_All = (From DNU In dcDoNotUse.tblRCAgentDNU_Alls
                                        Where DNU.lLenderCompanyID = pobjRequest.IRepoClientCompanyID And DNU.lAgentCompanyID = intAgentID).FirstOrDefault

                    ' Each pair of lender and agent is checked against stored rows first, so an
                    ' agent already on the list is skipped rather than inserted again.
                    If RecordExists Is Nothing Then

                        Dim NewDoNotUse As New tblRCAgentDNU_All
                        With NewDoNotUse
                            .lAgentCompanyID = intAgentID
                            .lLenderCompanyID = pobjRequest.IRepoClientCompanyID
                            .dtInsertDate = Now.ToUniversalTime
                            .dtLastSyncDate = Now.ToUniversalTime
                            .dtLastUpdateDate = Now.ToUniversalTime
                            .szInsertID = mobjToken.strLoginID
                            .szLastUpdateID = mobjToken.strLoginID
                            .iConcurrencyID = 1
                        End With
                        dcDoNotUse.tblRCAgentDNU_Alls.InsertOnSubmit(NewDoNotUse)
                    End If

                Next

                ' All queued inserts go to the database in one SubmitChanges call; if it throws,
                ' the catch block returns 999 and the reload is skipped.
                dcDoNotUse.SubmitChanges()

            ElseIf pobjRequest.EditMode = Common.Enums_SoltaZo.EditMode.Delete Then

                For Each intAgentID As Int32 In pobjRequest.Col_Agents

                    Dim RecordToDelete As tblRCAgentDNU_All = (From DNU In dcDoNotUse.tblRCAgentDNU_Alls
                                        Where DNU.lLenderCompanyID = pobjRequest.IRepoClientCompanyID And DNU.lAgentCompanyID = intAgentID).FirstOrDefault

                    ' An agent ID with no stored row for this lender is ignored, so deleting an
                    ' agent that is absent is not an error.
                    If RecordToDelete IsNot Nothing Then

                        dcDoNotUse.tblRCAgentDNU_Alls.DeleteOnSubmit(RecordToDelete)

                    End If

                Next

                dcDoNotUse.SubmitChanges()

            End If

            'load
            Dim objResultLoad As Result_DoNotUseList_Load = Me.fn_Load(pobjRequest.IRepoClientCompanyID)
            ' The lists come from a fresh fn_Load after the submit, so they show the rows as
            ' stored and not the request's input.
            objResult.Col_Agents = objResultLoad.Col_Agents
            objResult.Col_DoNotUse = objResultLoad.Col_DoNotUse
            objResult.StatusCode = 1
            objResult.StatusMessage = "Success"

        Catch ex As Exception

            objResult.StatusCode = 999
            objResult.StatusMessage = ex.ToString
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType.FullName, System.Reflection.MethodBase.GetCurrentMethod.Name, "Logic Do Not Use List", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)

        End Try

        Return objResult

    End Function
#End Region

#Region " Secondary Functions "

#End Region

End Class
