' On load, the control fetches the company's address from the service using the shared
' authentication token and company ID, then fills the address boxes. Menu link clicks read the
' group model from the clicked item's Tag. A group with no URL gets an access-denied message. One
' group ID first calls the service and adds the returned status message to the URL as a query
' string, with the busy indicator shown during the call. Every other group navigates straight to
' its URL.
Imports System.Windows
Imports System.Windows.Controls
Imports ContractComplyWPF.CC_V1
Imports System.ServiceModel
Imports RC_Common

Partial Public Class ucMenuCC
    Inherits UserControl

#Region " Properties "

#End Region

#Region " Constructor "

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

#Region " Control Methods "

#End Region

#Region " Control Events "

    ''' <summary>
    ''' As an Async Sub event handler, this Try/Catch is the only place that handles failures from
    ''' the awaited call. A Nothing result also fails when StatusCode is read, and the error box
    ''' built by ServiceError is shown.
    ''' </summary>
    Private Async Sub uc_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded

        Try

            Dim req_Company As New Request_Company
            req_Company.AuthenticationToken = CCSharedLibrary.AuthenticationToken
            req_Company.CompanyID = CCSharedLibrary.intCompanyID
            Dim objResult_CompanyAddress_Load As Result_CompanyAddress_Load = Await objCCV1.CompanyAddress_LoadAsync(req_Company)

            ' StatusCode 1 counts as success; any other value shows the service's StatusMessage
            ' and leaves the text boxes unchanged.
            If objResult_CompanyAddress_Load.StatusCode = 1 Then

                ' The name is stored in the shared library field as well as shown in the text box.
                CCSharedLibrary.strCompanyName = objResult_CompanyAddress_Load.CompanyName
                txtCompanyName.Text = objResult_CompanyAddress_Load.CompanyName
                ' City and state are joined with a comma, so "Springfield" and "IL" become
                ' "Springfield, IL"; txtStateZip gets only the zip code.
                txtCity.Text = objResult_CompanyAddress_Load.City + ", " + objResult_CompanyAddress_Load.State
                txtStateZip.Text = objResult_CompanyAddress_Load.ZipCode
                txtAddress.Text = objResult_CompanyAddress_Load.Address

            Else

                CustomMessageBox.Show(objResult_CompanyAddress_Load.StatusMessage, "Information", MessageBoxButton.OK, MessageBoxImage.Information)

            End If

        Catch ex As Exception

            CustomMessageBox.Show(CCSharedLibrary.ServiceError(Me.[GetType]().FullName, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.StackTrace.ToString(), ex.Message.ToString()), "Error", MessageBoxButton.OK, MessageBoxImage.Error)

        End Try

    End Sub

    Private Async Sub lbMainMenu_LinkClick(sender As Object, e As EventArgs) Handles lbMainMenu.LinkClick

        ' The cast runs before the Try, so if it fails, the Catch blocks below don't handle it.
        Dim objModel_ListBarGroup As Model_ListBarGroup = CType(sender.Tag, Model_ListBarGroup)

        Try

            ' A group without a URL is treated as access denied rather than navigated.
            If objModel_ListBarGroup.URL IsNot Nothing Then

                ' Only this group ID goes through the service first; every other group navigates
                ' directly with False as the second argument.
                If objModel_ListBarGroup.ListBarGroupID = Enums_SoltaZo.RCListbarGroup.MBSIQ Then

                    biMenu.IsBusy = True

                    ' The inner Try catches service errors, so execution still reaches the line
                    ' that sets IsBusy back to False.
                    Try

                        Dim Objrequest_MainMenu_Click = New Request_MainMenu_Click() With {.AuthenticationToken = CCSharedLibrary.AuthenticationToken, .ListBarGroupID = objModel_ListBarGroup.ListBarGroupID}
                        Dim Objresult_MainMenu_Click = New Result_MainMenu_Click()
                        Objresult_MainMenu_Click = Await objCCV1.MainMenu_ClickAsync(Objrequest_MainMenu_Click)

                        If Objresult_MainMenu_Click.StatusCode = 1 Then

                            ' A URL U and status message M give the address "U?M", so on success
                            ' StatusMessage carries the query string.
                            CCSharedLibrary.BrowserNavigate(objModel_ListBarGroup.URL & "?" & Objresult_MainMenu_Click.StatusMessage, True)

                        Else

                            CustomMessageBox.Show(Objresult_MainMenu_Click.StatusMessage, "Information", MessageBoxButton.OK, MessageBoxImage.Information)

                        End If

                    Catch ex As Exception

                        CustomMessageBox.Show(CCSharedLibrary.ServiceError(Me.[GetType]().FullName, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.StackTrace.ToString(), ex.Message.ToString()), "Error", MessageBoxButton.OK, MessageBoxImage.Error)

                    End Try

                    biMenu.IsBusy = False

                Else

                    CCSharedLibrary.BrowserNavigate(objModel_ListBarGroup.URL, False)

                End If

            Else

                CustomMessageBox.Show(CCSharedLibrary.GetEnumDescription(Enums_SoltaZo.RC_TitleList.AccessDenied), "Information", MessageBoxButton.OK, MessageBoxImage.Information)

            End If

        Catch ex As Exception

            ' Any failure that reaches this outer Catch shows the access-denied text, not the
            ' service error details.
            CustomMessageBox.Show(CCSharedLibrary.GetEnumDescription(Enums_SoltaZo.RC_TitleList.AccessDenied), "Information", MessageBoxButton.OK, MessageBoxImage.Information)

        End Try

    End Sub

#End Region

End Class
