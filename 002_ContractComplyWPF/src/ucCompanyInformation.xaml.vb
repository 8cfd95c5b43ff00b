Imports ContractComplyWPF.CC_V1

''' <summary>
''' Company dialog, for viewing. LoadMe fills it through CompanyInfo_Load for mintCompanyID.
''' </summary>
Public Class ucCompanyInformation

    ''' <summary>
    ''' LoadMe sends this as the CompanyID of its request, so the caller must set it before calling
    ''' LoadMe.
    ''' </summary>
    Friend mintCompanyID As Integer
    ''' <summary>
    ''' Used only when the result has no CompanyContact: the blank company built in its place gets
    ''' this type ID.
    ''' </summary>
    Friend mintCompanyTypeID As Integer

    ''' <summary>
    ''' One client serves the control for its whole life and is shared by every LoadMe call.
    ''' </summary>
    Private WithEvents objCCV1 As New CC_V1.CC_V1Client

    Public Async Sub LoadMe()

        Try

            Dim objResult As Result_CompanyInfo_Load = Await objCCV1.CompanyInfo_LoadAsync(New Request_Company With {.AuthenticationToken = CCSharedLibrary.AuthenticationToken, .CompanyID = mintCompanyID})

            ' Any code other than 1 shows the service message and returns, leaving every field as
            ' it was.
            If objResult.StatusCode <> 1 Then
                CustomMessageBox.Show(objResult.StatusMessage, "Information", MessageBoxButton.OK, MessageBoxImage.Information)
                Exit Sub
            End If

            ' With no CompanyContact the fields below are filled from an empty company, so they
            ' show blank text rather than throwing.
            Dim objCompany As ViewCompany_RC_ALL = If(objResult.CompanyContact, New ViewCompany_RC_ALL With {.lCompanyTypeID = mintCompanyTypeID})
            ' The state list is bound before SelectedValue is set, so the sStateCode assigned
            ' below can match an item.
            cbState.ItemsSource = CCSharedLibrary.Col_State
            cbState.DisplayMemberPath = "szStateName"
            cbState.SelectedValuePath = "sStateCode"

            With objCompany
                txtCompanyName.Text = .szCompanyName
                txtAddress.Text = .szAddress1
                txtCity.Text = .szCity
                cbState.SelectedValue = .sStateCode
                txtZip.Text = .szZipcode
                ' The phone parts are joined with no separators: a missing country code with area
                ' "310" and number "5550100" gives "3105550100".
                phCompany.Text = .sMainCountryCode & .sMainAreaCode & .sMainPhoneNumber
                txtFirstName.Text = .szFirstName
                txtLastName.Text = .szLastName
                txtEmail.Text = .szEmailAddress
                phContact.Text = .sCountryCode & .sAreaCode & .sPhoneNumber
            End With

            ' Tooltips come from the result itself, so they are set even when the company was
            ' blank.
            txtCompanyName.ToolTip = objResult.CompanyNameTooltip
            txtAddress.ToolTip = objResult.AddressTooltip
            phCompany.ToolTip = objResult.CompanyPhoneTooltip
            txtFirstName.ToolTip = objResult.FirstNameTooltip
            txtLastName.ToolTip = objResult.LastNameTooltip
            txtEmail.ToolTip = objResult.EmailTooltip
            phContact.ToolTip = objResult.ContactPhoneTooltip

        Catch ex As Exception
            CustomMessageBox.Show(CCSharedLibrary.ServiceError(Me.GetType().FullName, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.StackTrace.ToString(), ex.Message.ToString()), "Error", MessageBoxButton.OK, MessageBoxImage.Error)
        End Try

    End Sub

End Class
