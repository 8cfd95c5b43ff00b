Imports RC_Common
Imports ContractComplyWPF.CC_V1

''' <summary>
''' Company dialog. LoadMe fills it through CompanyInfo_Load for mintCompanyID; Save sends Company_Save, an
''' update of that company (or a new company of type mintCompanyTypeID when the ID is 0), with the address check.
''' The service writes every company field it is sent, so the loaded record goes back with the edits on it.
''' </summary>
Public Class ucCompanyInformation

    Friend mintCompanyID As Integer
    Friend mintCompanyTypeID As Integer

    Private WithEvents objCCV1 As New CC_V1.CC_V1Client
    Private objCompany As ViewCompany_RC_ALL

    Public Async Sub LoadMe()

        Try

            Dim objResult As Result_CompanyInfo_Load = Await objCCV1.CompanyInfo_LoadAsync(New Request_Company With {.AuthenticationToken = CCSharedLibrary.AuthenticationToken, .CompanyID = mintCompanyID})

            If objResult.StatusCode <> 1 Then
                CustomMessageBox.Show(objResult.StatusMessage, "Information", MessageBoxButton.OK, MessageBoxImage.Information)
                Exit Sub
            End If

            objCompany = If(objResult.CompanyContact, New ViewCompany_RC_ALL With {.lCompanyTypeID = mintCompanyTypeID})
            cbState.ItemsSource = CCSharedLibrary.Col_State
            cbState.DisplayMemberPath = "szStateName"
            cbState.SelectedValuePath = "sStateCode"

            With objCompany
                txtCompanyName.Text = .szCompanyName
                txtAddress.Text = .szAddress1
                txtCity.Text = .szCity
                cbState.SelectedValue = .sStateCode
                txtZip.Text = .szZipcode
                phCompany.Text = .sMainCountryCode & .sMainAreaCode & .sMainPhoneNumber
                txtFirstName.Text = .szFirstName
                txtLastName.Text = .szLastName
                txtEmail.Text = .szEmailAddress
                phContact.Text = .sCountryCode & .sAreaCode & .sPhoneNumber
            End With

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

    Private Async Sub btnSave_Click(sender As Object, e As RoutedEventArgs) Handles btnSave.Click

        If objCompany Is Nothing OrElse Not txtCompanyName.Validate(ucTextBox.ValidationTypes.None) Then Exit Sub

        Try

            Dim objState As tblValidState_ListBox = cbState.SelectedItem
            Dim objRequest As New Request_Company_Save With {.AuthenticationToken = CCSharedLibrary.AuthenticationToken, .AddressCheck = True,
                .EditMode = If(mintCompanyID = 0, Enums_SoltaZo.EditMode.Add, Enums_SoltaZo.EditMode.Update)}

            Dim v As ViewCompany_RC_ALL = objCompany
            objRequest.Company = New tblCompany_ALL With {.lCompanyID = mintCompanyID, .lCompanyTypeID = v.lCompanyTypeID, .lPrimaryLocationID = v.lPrimaryLocationID,
                .szCompanyName = txtCompanyName.Text, .szURLName = v.szURLName, .szAddress1 = txtAddress.Text, .szAddress2 = v.szAddress2, .szCity = txtCity.Text,
                .lStateID = objState?.lStateID, .szZipcode = txtZip.Text, .szCounty = v.szCounty, .lCountryID = v.lCountryID,
                .sMainCountryCode = phCompany.CountryCode, .sMainAreaCode = phCompany.AreaCode, .sMainPhoneNumber = phCompany.PhoneNumber,
                .sFaxCountryCode = v.sFaxCountryCode, .sFaxAreaCode = v.sFaxAreaCode, .sFaxPhoneNumber = v.sFaxPhoneNumber, .lInvoiceTerms = v.lInvoiceTerms,
                .lIntDefaultCR = v.lIntDefaultCR, .byt3rdPartyUpdates = v.byt3rdPartyUpdates, .byt3rdPartyAR = v.byt3rdPartyAR, .byt3rdPartyCR = v.byt3rdPartyCR,
                .byt3rdPartyInv = v.byt3rdPartyInv, .byt3rdPartyAD = v.byt3rdPartyAD, .bytCreditInvoice = v.bytCreditInvoice, .szInvoiceText = v.szInvoiceText,
                .iDRNStatus = v.iDRNStatus, .bytLPRExclusion = v.bytLPRExclusion, .bytShowInvoiceNoteOnPrintedForm = v.bytShowInvoiceNoteOnPrintedForm,
                .bytBlackBook = v.bytBlackBook, .bytContractedFee = v.bytContractedFee}
            objRequest.Person = New tblPerson_ALL With {.lPersonID = v.lPersonID.GetValueOrDefault(), .szFirstName = txtFirstName.Text, .szLastName = txtLastName.Text, .szEmailAddress = txtEmail.Text}
            objRequest.PersonPhoneNumber = New tblPersonPhoneNumber_ALL With {.lPersonPhoneNumberID = v.lPersonPhoneNumberID.GetValueOrDefault(), .lPhoneNumberTypeID = v.lPhoneNumberTypeID,
                .sCountryCode = phContact.CountryCode, .sAreaCode = phContact.AreaCode, .sPhoneNumber = phContact.PhoneNumber, .szExtension = v.szExtension}

            Dim objResult As Result_Company_Save = Await objCCV1.Company_SaveAsync(objRequest)

            If objResult.StatusCode = 1 Then
                Window.GetWindow(Me).Close()
            Else
                CustomMessageBox.Show(objResult.StatusMessage, "Information", MessageBoxButton.OK, MessageBoxImage.Information)
            End If

        Catch ex As Exception
            CustomMessageBox.Show(CCSharedLibrary.ServiceError(Me.GetType().FullName, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.StackTrace.ToString(), ex.Message.ToString()), "Error", MessageBoxButton.OK, MessageBoxImage.Error)
        End Try

    End Sub

End Class
