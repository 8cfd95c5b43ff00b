' Fetches a company's vendor management records from the CC_V1 service asynchronously, binds them
' to the results grid and fills the city, state, lots-inspected, RCO and RCM filter combo boxes.
' The busy indicator is raised before the call and lowered on every exit path: status code 1, any
' other status code, or a thrown exception. Server lists are wrapped in new observable collections
' kept in page fields beside the controls that show them.
Imports System.Collections.ObjectModel
Imports System.Windows
Imports System.Windows.Controls

Partial Public Class pgVendorMaintenance

#Region "Async Load"

#Region "Get List of Vendor Management"

    ''' <summary>
    ''' The request carries the shared authentication token and company ID, so both must be set in
    ''' CCSharedLibrary before this runs.
    ''' </summary>
    Public Async Function Load_VendorManagement() As Task

        Try

            biResults.IsBusy = True

            Dim req As New CC_V1.Request_VendorManagement_Load
            req.AuthenticationToken = CCSharedLibrary.AuthenticationToken
            req.CompanyID = CCSharedLibrary.intCompanyID

            Dim res As CC_V1.Result_VendorManagement_Load
            ' Awaiting keeps the page responsive; when called from the UI thread the continuation
            ' resumes there, which the control assignments below rely on.
            res = Await objCCV1.VendorManagement_LoadAsync(req)

            ' Only status code 1 binds data; any other code leaves the grid and combo boxes as
            ' they were and shows the service's status message.
            Select Case res.StatusCode
                Case 1

                    'Modify the driving vendor observable collection
                    Col_VendorManagement = New ObservableCollection(Of CC_V1.ViewCCVendorManagement)(res.Col_ViewCCVendorManagement)
                    dgrdResults.ItemsSource = Col_VendorManagement

                    'Set the filter drop downs and the status drop down
                    '=====================================================================
                    '1.)

                    'Fill the city collection and set up the city combo box
                    Col_Cities = New ObservableCollection(Of CC_V1.Model_ListBoxItem)(res.Col_Cities)
                    cbCity.ItemsSource = Col_Cities
                    cbCity.DisplayMemberPath = "ItemName"
                    cbCity.SelectedValuePath = "ItemID"
                    ' SelectedValue -1 picks the city item whose ItemID is -1 if the server list
                    ' includes one; if none matches, WPF leaves the box with no selection.
                    cbCity.SelectedValue = -1

                    '=====================================================================
                    '2.)

                    'Set up the state combo box
                    cbState.ItemsSource = CCSharedLibrary.Col_State
                    cbState.DisplayMemberPath = "szStateName"
                    cbState.SelectedValuePath = "lStateID"
                    ' The state list comes from the shared library rather than the response, and 0
                    ' is matched against lStateID.
                    cbState.SelectedValue = 0

                    '=====================================================================
                    '3.)

                    'Fill the LotsInspected collection and set up the LotsInspected combo box
                    Col_LotInspections = New ObservableCollection(Of CC_V1.Model_ListBoxItem)(res.Col_LotInspections)
                    cbLotsInspected.ItemsSource = Col_LotInspections
                    cbLotsInspected.DisplayMemberPath = "ItemName"
                    cbLotsInspected.SelectedValuePath = "ItemID"
                    cbLotsInspected.SelectedValue = -1

                    '=====================================================================
                    '4.)

                    'Fill the RCO collection and set up the RCO combo box
                    Col_RCO = New ObservableCollection(Of CC_V1.Model_ListBoxItem)(res.Col_RCO)
                    cbRCO.ItemsSource = Col_RCO
                    cbRCO.DisplayMemberPath = "ItemName"
                    cbRCO.SelectedValuePath = "ItemID"
                    cbRCO.SelectedValue = -1

                    '=====================================================================
                    '5.)

                    'Setup the RCM collection and set up the RCM combo box
                    Col_RCM = New ObservableCollection(Of CC_V1.Model_ListBoxItem)
                    ' RCM options are built locally rather than sent by the server: -1 Any, 0 No,
                    ' 1 Yes, so the default -1 below selects Any.
                    Dim m As New CC_V1.Model_ListBoxItem
                    m = New CC_V1.Model_ListBoxItem
                    m.ItemID = -1
                    m.ItemName = "Any"
                    Col_RCM.Add(m)
                    m = New CC_V1.Model_ListBoxItem
                    m.ItemID = 0
                    m.ItemName = "No"
                    Col_RCM.Add(m)
                    m = New CC_V1.Model_ListBoxItem
                    m.ItemID = 1
                    m.ItemName = "Yes"
                    Col_RCM.Add(m)
                    cbRCM.ItemsSource = Col_RCM
                    cbRCM.DisplayMemberPath = "ItemName"
                    cbRCM.SelectedValuePath = "ItemID"
                    cbRCM.SelectedValue = -1

                    '=====================================================================

                    'Set busy indicator to false and exit
                    biResults.IsBusy = False
                ' The busy indicator is cleared before the message is shown so the page is not
                ' left busy behind it.
                Case Else
                    biResults.IsBusy = False
                    CustomMessageBox.Show("Error Loading Vendor Management" & vbCrLf & vbCrLf & res.StatusMessage, "Vendor Management", MessageBoxButton.OK)
            End Select

        Catch ex As Exception
            ' Reached when the service call or any binding step throws; the exception message
            ' follows the same heading used for a bad status code.
            biResults.IsBusy = False
            CustomMessageBox.Show("Error Loading Vendor Management" & vbCrLf & vbCrLf & ex.Message, "Vendor Management", MessageBoxButton.OK)
        End Try


    End Function

#End Region

#End Region

End Class
