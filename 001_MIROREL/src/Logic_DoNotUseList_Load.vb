Imports System.Collections.ObjectModel

Partial Public Class Logic_DoNotUseList

    ''' <summary>
    ''' The lender's agents through procLenderDoNotUseList: Col_Agents those it may use, Col_DoNotUse
    ''' those on its do-not-use list; each as agent ID, name and address.
    ''' </summary>
    Private Function fn_Load(ByVal pintIRepoClientCompanyID As Integer) As Result_DoNotUseList_Load
        ' Created ahead of the Try so the Catch can set its status on the same object.
        Dim objResult As New Result_DoNotUseList_Load
        Try
            Dim dcDoNotUseList As New Feat_LenderDoNotUseList_DCDataContext(mstrConnectionString)
            ' The same procedure runs twice for the lender, flag False for the agents it may use
            ' and True for its do-not-use list; fn_Agents reads each result once.
            objResult.Col_Agents = fn_Agents(dcDoNotUseList.procLenderDoNotUseList(pintIRepoClientCompanyID, False))
            objResult.Col_DoNotUse = fn_Agents(dcDoNotUseList.procLenderDoNotUseList(pintIRepoClientCompanyID, True))
            objResult.StatusCode = 1
            objResult.StatusMessage = "Success"
        Catch ex As Exception
            objResult.StatusCode = 999
            objResult.StatusMessage = ex.ToString
            Helper_EventLogger.CreateErrorLogEntry(Me.GetType.FullName, System.Reflection.MethodBase.GetCurrentMethod.Name, "Logic Do Not Use List", ex.StackTrace.ToString, ex.Message.ToString, EventLogEntryType.Error)
        End Try
        Return objResult
    End Function

    ''' <summary>
    ''' Model_Validation serves as a plain row here: agent ID into ValidationID, name into
    ''' ValidationDescription, address into ValidationCode.
    ''' </summary>
    Private Function fn_Agents(ByVal pobjAgents As IEnumerable(Of procLenderDoNotUseListResult)) As ObservableCollection(Of Model_Validation)
        Return New ObservableCollection(Of Model_Validation)(From Agent In pobjAgents
                                                             Select New Model_Validation With {.ValidationID = Agent.lAgentID, .ValidationDescription = Agent.szAgentName, .ValidationCode = Agent.szAddress})
    End Function

End Class
