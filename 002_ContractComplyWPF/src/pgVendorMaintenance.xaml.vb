' Lists vendor (agent) management records in a grid and filters them in memory by company name,
' city, state and three Yes/No flags. On load it awaits Load_VendorManagement and then runs
' FilterResults, which layers LINQ Where clauses over Col_VendorManagement and binds a fresh
' filtered collection to dgrdResults. Clear resets every filter control to its "no filter" value
' and rebinds the full list, while Search reruns the filter. Each row's view button opens a modal
' company information window, and Export writes whatever the grid currently shows.
Imports System.Collections.ObjectModel
Imports System.Windows
Imports System.Windows.Controls
Imports RC_Common

Public Class pgVendorMaintenance


#Region "Module Level Variables"

    Private WithEvents objCCV1 As New CC_V1.CC_V1Client

    Public Event Closed(ByVal sender)

    ''' <summary>
    ''' Full record set that filtering and clearing both start from; neither one changes it.
    ''' </summary>
    Private Col_VendorManagement As New ObservableCollection(Of CC_V1.ViewCCVendorManagement)
    ''' <summary>
    ''' Replaced with a new collection on every filter or clear rather than edited in place, so the
    ''' grid is simply rebound.
    ''' </summary>
    Private Col_VendorManagementFiltered As New ObservableCollection(Of CC_V1.ViewCCVendorManagement)

    Private Col_Cities As New ObservableCollection(Of CC_V1.Model_ListBoxItem)
    Private Col_LotInspections As New ObservableCollection(Of CC_V1.Model_ListBoxItem)
    Private Col_RCO As New ObservableCollection(Of CC_V1.Model_ListBoxItem)
    Private Col_RCM As New ObservableCollection(Of CC_V1.Model_ListBoxItem)

#End Region

#Region "Page Load"

    ''' <summary>
    ''' The Try only covers the start of the Async Sub; anything thrown after its first Await does
    ''' not come back here.
    ''' </summary>
    Private Sub pgVendorMaintenance_Loaded(sender As Object, e As RoutedEventArgs) Handles MyBase.Loaded
        Try
            Call Load_VendorMaintenance()
        Catch ex As Exception

        End Try
    End Sub


#End Region

#Region "Load Data"

    Private Async Sub Load_VendorMaintenance()

        ' Awaiting the load first means the first filter pass runs over the loaded records.
        Await Task.WhenAll(Load_VendorManagement())
        Call FilterResults()

    End Sub

#End Region

#Region "Filter Results"

    Private Sub FilterResults()
        Try
            Dim grdResults = From x In Col_VendorManagement

            If txtCompanyName.Text.Trim.Length > 0 Then
                grdResults = From x In grdResults
                             Where x.AgentCompanyName.ToLower.Contains(txtCompanyName.Text.Trim.ToLower)
            End If

            ' -1 means "any city". A city matches by item name ignoring case, so a selected
            ' "Austin" keeps rows whose AgentCity is "AUSTIN".
            If Not IsNothing(cbCity.SelectedItem) AndAlso cbCity.SelectedValue <> -1 Then
                Dim modelCity As CC_V1.Model_ListBoxItem = cbCity.SelectedItem
                grdResults = From x In grdResults
                             Where x.AgentCity.ToLower = modelCity.ItemName.ToLower

            End If

            ' State uses > 0, so 0, the value Clear sets, means "any state".
            If Not IsNothing(cbState.SelectedItem) AndAlso cbState.SelectedValue > 0 Then
                grdResults = From x In grdResults
                             Where x.AgentStateID = cbState.SelectedValue
            End If

            ' -1 means no filter, 0 keeps rows whose text is exactly "No", and any positive value
            ' keeps exactly "Yes". This comparison is case-sensitive, unlike the city match.
            If Not IsNothing(cbLotsInspected.SelectedItem) AndAlso cbLotsInspected.SelectedValue >= 0 Then
                If cbLotsInspected.SelectedValue = 0 Then 'No
                    grdResults = From x In grdResults
                                 Where x.LotsInspected = "No"
                Else 'yes
                    grdResults = From x In grdResults
                      Where x.LotsInspected = "Yes"

                End If
            End If

            ' Same -1/0/positive scheme as the lots-inspected filter, applied to RCOActive.
            If Not IsNothing(cbRCO.SelectedItem) AndAlso cbRCO.SelectedValue >= 0 Then
                If cbRCO.SelectedValue = 0 Then 'No
                    grdResults = From x In grdResults
                                 Where x.RCOActive = "No"
                Else 'yes
                    grdResults = From x In grdResults
                      Where x.RCOActive = "Yes"

                End If
            End If

            ' Same scheme again, applied to RCMActive.
            If Not IsNothing(cbRCM.SelectedItem) AndAlso cbRCM.SelectedValue >= 0 Then
                If cbRCM.SelectedValue = 0 Then 'No
                    grdResults = From x In grdResults
                                 Where x.RCMActive = "No"
                Else 'yes
                    grdResults = From x In grdResults
             Where x.RCMActive = "Yes"

                End If
            End If

            ' Running the query here applies every chosen filter in a single pass over
            ' Col_VendorManagement.
            Col_VendorManagementFiltered = New ObservableCollection(Of CC_V1.ViewCCVendorManagement)(grdResults)
            dgrdResults.ItemsSource = Col_VendorManagementFiltered
        Catch ex As Exception
            CustomMessageBox.Show("Error Searching" & vbNewLine & vbNewLine & ex.Message, "Vendor Maintenance", MessageBoxButton.OK)
        End Try
    End Sub

#End Region

#Region "Clear"

    ''' <summary>
    ''' These reset values match the "no filter" checks in FilterResults. The full list is rebound
    ''' directly, without running the query.
    ''' </summary>
    Private Sub btnClear_Click(sender As Object, e As RoutedEventArgs) Handles btnClear.Click
        Try
            txtCompanyName.Clear()
            cbCity.SelectedValue = -1
            cbState.SelectedValue = 0
            cbLotsInspected.SelectedValue = -1
            cbRCO.SelectedValue = -1
            cbRCM.SelectedValue = -1

            Col_VendorManagementFiltered = New ObservableCollection(Of CC_V1.ViewCCVendorManagement)(Col_VendorManagement)
            dgrdResults.ItemsSource = Col_VendorManagementFiltered
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Search"

    Private Sub btnSearch_Click(sender As Object, e As RoutedEventArgs) Handles btnSearch.Click
        Try
            ' FilterResults catches its own errors, so this handler only reports errors raised
            ' outside it.
            FilterResults()
        Catch ex As Exception
            CustomMessageBox.Show("Error Searching" & vbNewLine & vbNewLine & ex.Message, "Vendor Maintenance", MessageBoxButton.OK)
        End Try
    End Sub

#End Region

#Region "View Agent Information"

    ''' <summary>
    ''' Expects sender to be a ucButtonIcon whose Tag holds that row's ViewCCVendorManagement. If
    ''' sender is another type, the cast throws and the error is shown in the message box.
    ''' </summary>
    Private Sub btnView_MouseLeftButtonUp(sender As Object, e As System.Windows.Input.MouseButtonEventArgs)

        If IsNothing(sender) Then
            Exit Sub
        End If

        Try

            Dim btnButton As ucButtonIcon = sender
            If Not IsNothing(btnButton) Then
                Dim modelVendorManagement As CC_V1.ViewCCVendorManagement = btnButton.Tag

                Dim viewCompanyType As Enums_SoltaZo.CompanyType = Enums_SoltaZo.CompanyType.Agent
                ' The company is always opened as an Agent, using the row's name and ID.
                Dim ciScreen As New CompanyInformation(modelVendorManagement.AgentCompanyName, modelVendorManagement.AgentCompanyID, viewCompanyType)

                Dim grpContainer As New GroupBox
                grpContainer.Style = FindResource("Group")

                ciScreen.Owner = CCSharedLibrary.MainWindow
                ciScreen.WindowStartupLocation = Windows.WindowStartupLocation.CenterOwner
                ciScreen.WindowState = WindowState.Normal
                ' ShowDialog blocks this page until the window closes, centered on the main
                ' window.
                ciScreen.ShowDialog()
            End If

        Catch ex As Exception
            CustomMessageBox.Show("Error Viewing Agent Information" & vbNewLine & vbNewLine & ex.Message, "Vendor Maintenance", MessageBoxButton.OK)
        End Try
    End Sub

#End Region

#Region "Export"

    Private Sub btnExport_Click(sender As Object, e As RoutedEventArgs) Handles btnExport.Click
        Try
            ' Exports dgrdResults itself, so only the currently filtered rows are written.
            Call ExportGridToExcel.ExportDataGridToExcel(dgrdResults, "Vendor Maintenance")
        Catch ex As Exception
            CustomMessageBox.Show("Error Exporting" & vbNewLine & vbNewLine & ex.Message, "Vendor Maintenance", MessageBoxButton.OK)
        End Try
    End Sub

#End Region

End Class
