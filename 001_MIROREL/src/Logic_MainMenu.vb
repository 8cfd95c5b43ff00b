' Serves the main menu: loading is delegated to fn_BuildMainMenu, and a click is routed by its
' list-bar group ID to fn_Click, which returns a status code and message. The authentication token
' given at construction supplies the login, company and module ID. These are used both for the
' ticket request and for error logging, so the token must be set before any click is handled.
Imports QlikAuthNet
Imports Common
Imports HelperLibrary

Partial Public Class Logic_MainMenu
#Region "Variables"
    Protected RolePermissionsDC As RolePermissions_DCDataContext
    Private mstrConnectionString As String
    Private mobjLogic_VerifyAuthenticationToken As Logic_VerifyAuthenticationToken
#End Region
#Region "Properties"

#End Region
#Region "Constructors"
    ''' <summary>
    ''' Stores the connection string and the caller's verified token without checking them, so a
    ''' Nothing token only fails later, when a click reads it.
    ''' </summary>
    Public Sub New(ByVal pstrConnectionString As String, ByVal pobjLogic_VerifyAuthenticationToken As Logic_VerifyAuthenticationToken)
        mstrConnectionString = pstrConnectionString
        mobjLogic_VerifyAuthenticationToken = pobjLogic_VerifyAuthenticationToken
    End Sub
#End Region
#Region "MainMenu Controls"
#Region "Load"
    Public Function fn_Mm_Load(ByVal objRequest_MainMenu_Load As Request_MainMenu_Load) As Result_MainMenu_Load
        Return fn_BuildMainMenu(objRequest_MainMenu_Load)
    End Function
#End Region
#Region "Click"

    Public Function fn_MM_Click(pobjRequest As Request_MainMenu_Click) As Result_MainMenu_Click
        Return fn_Click(pobjRequest.ListBarGroupID)
    End Function

    ''' <summary>
    ''' Only group 130 is handled: it requests a ticket for the logged-in user and returns the
    ''' ticket in StatusMessage with StatusCode 1. Any other group ID gives StatusCode 0 and "Not
    ''' Found.", and an exception gives 999 with the full exception text.
    ''' </summary>
    Private Function fn_Click(pintListBarGroup As Integer) As Result_MainMenu_Click
        Dim objClose As New Result_MainMenu_Click
        Try
            If pintListBarGroup = 130 Then

                Dim objTicket = New Ticket()
                ' The proxy URI comes from the description of RC_URL.MBSIQ_Ticket and the user directory
                ' from its default value, so changing that enum member changes both.
                objTicket.ProxyRestUri = fn_HSF_GetEnumDescription(Enums_SoltaZo.RC_URL.MBSIQ_Ticket)
                objTicket.UserDirectory = fn_HSF_GetEnumDefaultValue(Enums_SoltaZo.RC_URL.MBSIQ_Ticket)
                ' The ticket is issued for the token's login ID, not for any user named in the
                ' request.
                objTicket.UserId = mobjLogic_VerifyAuthenticationToken.strLoginID

                With objClose
                    .StatusCode = 1
                    .StatusMessage = objTicket.TicketRequest()
                End With
            Else
                With objClose
                    .StatusCode = 0
                    .StatusMessage = "Not Found."
                End With

            End If


        Catch ex As Exception
            objClose.StatusCode = 999
            objClose.StatusMessage = ex.ToString
            ' The menu ID is logged along with the company, login and module, so a failed click
            ' can be traced to the group that was clicked.
            CreateErrorLogEntry(mobjLogic_VerifyAuthenticationToken.intCompanyID, mobjLogic_VerifyAuthenticationToken.strLoginID,
                                mobjLogic_VerifyAuthenticationToken.intModuleID,
                                "Menu Click",
                                Me.GetType.FullName,
                                System.Reflection.MethodInfo.GetCurrentMethod.Name,
                                "Menu ID: " & pintListBarGroup.ToString,
                                ex, EventLogEntryType.Error)

        End Try

        Return objClose

    End Function
#End Region

#End Region
End Class
