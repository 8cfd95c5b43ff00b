' Builds a side navigation menu from a service response, fades it in and out, moves itself between
' the main window's and the main page's menu grids, and hosts a purchase-credits panel.
' sub_Mm_Load clears the company fields and starts the item load, which awaits the service and
' passes the result to sub_Mn_ProcessLoadComplete. That method creates expanders and text blocks
' whose Tag holds the model, so the click handlers can read it and navigate. After building, the
' load sets isExpanded and calls MenuDocking. The boolisExpanded and boolDock fields are shared:
' the fade-out handler and the mouse-leave handler both read them to decide whether to hide the
' menu.
Imports System.Windows
Imports System.Windows.Media.Animation
Imports System.Windows.Controls
Imports System.Windows.Input
Imports ContractComplyWPF.CC_V1
Imports System.Collections.ObjectModel

Public Class ucMenuCC

    ''' <summary>
    ''' Service client created with the control and used for the menu load request.
    ''' </summary>
    Dim WithEvents objCCV1 As New CC_V1.CC_V1Client
    ''' <summary>
    ''' Backing field for isExpanded, read again when the fade-out completes so that a re-expand
    ''' during the fade keeps the menu visible.
    ''' </summary>
    Dim boolisExpanded As Boolean
    ''' <summary>
    ''' True while the menu sits in the main page's grid; while it is True, mouse-leave never
    ''' collapses the menu.
    ''' </summary>
    Dim boolDock As Boolean

#Region " Properties "

#End Region

#Region " Form Events "

    Private Sub ucMenu_Loaded(sender As Object, e As RoutedEventArgs)
    End Sub

    ''' <summary>
    ''' Clears the company text and the credit-card list so earlier data is not shown, then starts
    ''' the loads. sub_Mm_ItemsLoad is an Async Sub, so this returns before the menu is built.
    ''' </summary>
    Public Sub sub_Mm_Load()
        txtCompanyName.Text = String.Empty
        txtCity.Text = String.Empty
        txtStateZip.Text = String.Empty
        txtAddress.Text = String.Empty
        cbCreditCards.ItemsSource = Nothing
        sub_Mm_CompanyLoad()
        sub_Mm_ItemsLoad()
    End Sub

    Private Async Sub sub_Mm_CompanyLoad()

        Dim objTask As Task
        objTask = New Task(Sub()
                               Try


                               Catch ex As Exception

                               Finally

                               End Try
                           End Sub)

    End Sub

    ''' <summary>
    ''' Clearing the children first keeps a reload from duplicating groups. The busy indicator is
    ''' reset on both the success and the error path.
    ''' </summary>
    Private Async Sub sub_Mm_ItemsLoad()
        spMenu.Children.Clear()
        biMenu.IsBusy = True
        Try

            ' Await resumes on the captured WPF dispatcher context, so the result is processed on
            ' the UI thread, where controls can be created.
            sub_Mn_ProcessLoadComplete(Await objCCV1.MainMenu_LoadAsync(New Request_MainMenu_Load With {.AuthenticationToken = AuthenticationToken}))

            ' Setting isExpanded starts the fade-in before MenuDocking places the control.
            isExpanded = True
            MenuDocking()

            ' The refresh time shown is UTC, in short-time format.
            txtRefreshDate.Text = FormatString(Now.ToUniversalTime, DateFormat.ShortTime)
            wrpRefresh.Visibility = Windows.Visibility.Visible
            biMenu.IsBusy = False

        Catch ex As Exception
            biMenu.IsBusy = False
            ' On a failed call the error text combines this type's name, the method name, the
            ' stack trace and the message; the menu stays empty.
            CustomMessageBox.Show(ServiceError(Me.GetType.FullName, System.Reflection.MethodBase.GetCurrentMethod.Name, ex.StackTrace.ToString, ex.Message.ToString), "Error", MessageBoxButton.OK, MessageBoxImage.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Groups that have matching items become expanders holding one text block per item. Groups
    ''' with no items become single clickable text blocks. Each control's Tag carries its model, or
    ''' the group Key for expanders.
    ''' </summary>
    Private Sub sub_Mn_ProcessLoadComplete(ByVal pobjResult_MainMenu As Result_MainMenu_Load)

        ' These start empty, so a non-1 status still leaves collections to add the vendor entries
        ' into.
        Dim objMenuGroups As New ObservableCollection(Of Model_ListBarGroup)
        Dim objMenuItems As New ObservableCollection(Of Model_ListBarItem)

        ' The service's groups and items come first. A failed load shows its message and adds none.
        If pobjResult_MainMenu.StatusCode = 1 Then
            objMenuGroups = pobjResult_MainMenu.Col_Model_ListBarGroup
            objMenuItems = pobjResult_MainMenu.Col_Model_ListBarItem
        Else
            CustomMessageBox.Show(pobjResult_MainMenu.StatusMessage, "Information", MessageBoxButton.OK, MessageBoxImage.Information)
        End If

        ' Vendor Management is added for every company type except VendorProgram. For that type
        ' the menu has only the service's entries.
        If intCompanyTypeID <> RC_Common.Enums_SoltaZo.RCCompany.VendorProgram Then

            Dim VendorGroup As New Model_ListBarGroup
            VendorGroup.ListBarGroupID = RC_Common.Enums_SoltaZo.RCListbarGroupID.VendorManagement
            VendorGroup.Text = "Vendor Management"
            VendorGroup.Key = "VM"
            objMenuGroups.Add(VendorGroup)

            Dim VendorItem As New Model_ListBarItem
            VendorItem.Key = "CurrentVendorList"
            VendorItem.ListBarGroupID = RC_Common.Enums_SoltaZo.RCListbarGroupID.VendorManagement
            VendorItem.ListBarItemID = RC_Common.Enums_SoltaZo.RCListbarItem.CurrentVendorList
            VendorItem.Text = "Vendor Management"
            objMenuItems.Add(VendorItem)

        End If

        ' Groups are shown in collection order, so an added vendor group comes last. Example: a
        ' group whose ID matches two items gives an expander with two entries; a group matching
        ' none gives a plain text block.
        For Each objGroupItem In objMenuGroups

            ' The query is deferred, so Count and ToList each evaluate it again over objMenuItems.
            Dim RPMListBarItems = From RPMListBarItem In objMenuItems Where RPMListBarItem.ListBarGroupID = objGroupItem.ListBarGroupID

            Dim spGroupItems As New StackPanel
            If RPMListBarItems.Count <> 0 Then

                ' FindResource throws if the style key is missing, and that exception reaches the
                ' Catch in sub_Mm_ItemsLoad.
                Dim expGroupItem As New Expander With {.Content = spGroupItems, .Header = objGroupItem.Text, .Tag = objGroupItem.Key, .Style = FindResource("RC_MenuExpander"), .Margin = New Thickness(0, 0, 0, 10)}
                spMenu.Children.Add(expGroupItem)

                For Each objListBarItem In RPMListBarItems.ToList
                    ' The left margin of 35 indents the items under the expander header.
                    Dim tbMenuItem As New TextBlock With {.Margin = New Thickness(35, 3, 3, 3), .Text = objListBarItem.Text, .Tag = objListBarItem, .Style = FindResource("TextBlock_Normal_Focus")}
                    spGroupItems.Children.Add(tbMenuItem)

                    AddHandler tbMenuItem.MouseLeftButtonUp, AddressOf sub_Mm_MenuItemClicked
                Next

            Else
                Dim tbMenuGroup As New TextBlock With {.Margin = New Thickness(6, 0, 0, 10), .Text = objGroupItem.Text, .Tag = objGroupItem, .Style = FindResource("Focusable")}
                spMenu.Children.Add(tbMenuGroup)

                AddHandler tbMenuGroup.MouseLeftButtonUp, AddressOf sub_Mm_MenuGroupClicked
            End If

        Next

    End Sub

    ''' <summary>
    ''' Reads the group model back from the Tag of the text block created for a group with no items.
    ''' </summary>
    Friend Async Sub sub_Mm_MenuGroupClicked(sender As Object, e As RoutedEventArgs)
        If IsNothing(sender) Then Exit Sub

        Try
            Dim tbLink As TextBlock = DirectCast(sender, TextBlock)
            If Not IsNothing(tbLink) Then
                Dim objMenuGroup As Model_ListBarGroup = tbLink.Tag
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' An item with ListBarItemID -1 opens its TargetURL in a browser; any other ID navigates
    ''' inside the application through sb_MM_OpenPage.
    ''' </summary>
    Private Sub sub_Mm_MenuItemClicked(sender As Object, e As MouseButtonEventArgs)
        If IsNothing(sender) Then Exit Sub

        Try
            Dim objTb As TextBlock = DirectCast(sender, TextBlock)

            If Not IsNothing(objTb) Then

                ' DirectCast throws if the Tag is not a Model_ListBarItem; the Catch reports that
                ' as an error.
                Dim objMenuItem As Model_ListBarItem = DirectCast(objTb.Tag, Model_ListBarItem)

                Select Case objMenuItem.ListBarItemID
                    Case -1 'outside link
                        BrowserNavigate(objMenuItem.TargetURL, False)
                    Case Else
                        sb_MM_OpenPage(objMenuItem.ListBarItemID, objMenuItem.Text)
                End Select

            End If


        Catch ex As Exception
            CustomMessageBox.Show(ServiceError(Me.GetType.FullName, System.Reflection.MethodBase.GetCurrentMethod.Name, ex.StackTrace.ToString, ex.Message.ToString), "Error", MessageBoxButton.OK, MessageBoxImage.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Maps the item ID to a page. CurrentVendorList is the only ID mapped here, so any other ID
    ''' navigates to the empty Page created first. A blank title falls back to the enum's
    ''' description.
    ''' </summary>
    Friend Sub sb_MM_OpenPage(pintListBarItemID As RC_Common.Enums_SoltaZo.RCListbarItem, pstrTitle As String)
        Dim objNewPage As New Page

        Try
            Select Case pintListBarItemID
                Case RC_Common.Enums_SoltaZo.RCListbarItem.CurrentVendorList
                    objNewPage = New pgVendorMaintenance
            End Select

            If String.IsNullOrWhiteSpace(pstrTitle) = True Then
                pstrTitle = GetEnumDescription(pintListBarItemID)
            End If

            ' Hides the main page's image before the frame shows the new page.
            MainPage.imgCC.Visibility = Windows.Visibility.Hidden
            SetPageTitle = pstrTitle
            MainFrame.Navigate(objNewPage)
        Catch ex As Exception
            CustomMessageBox.Show(ServiceError(Me.GetType.FullName, System.Reflection.MethodBase.GetCurrentMethod.Name, ex.StackTrace.ToString, ex.Message.ToString), "Error", MessageBoxButton.OK, MessageBoxImage.Error)
        End Try
    End Sub

#End Region

#Region " Menu Animations "

    ''' <summary>
    ''' Typed as Object, so the setter converts the value to Boolean. Setting True again replays the
    ''' fade-in from opacity 0.
    ''' </summary>
    Public Property isExpanded() As Object
        Get
            Return boolisExpanded
        End Get
        Set(ByVal value As Object)
            boolisExpanded = value

            If boolisExpanded = True Then

                AnimateIn()
            Else

                AnimateOut()
            End If
        End Set
    End Property

    Private Sub AnimateIn()
        ' Made visible first, because a collapsed control would not show the fade.
        Visibility = Windows.Visibility.Visible
        Dim da As New DoubleAnimation
        da.From = 0
        da.To = 1
        da.Duration = New Duration(TimeSpan.FromMilliseconds(250))
        ' With a ratio of 0.5, the first 125 ms of the 250 ms fade accelerate.
        da.AccelerationRatio = 0.5
        BeginAnimation(OpacityProperty, da)
    End Sub

    Private Sub AnimateOut()
        Dim da As New DoubleAnimation
        da.From = 1
        da.To = 0
        da.Duration = New Duration(TimeSpan.FromMilliseconds(250))
        da.AccelerationRatio = 0.5
        ' Collapses only after the fade ends, and only if the menu was not expanded again during
        ' those 250 ms.
        AddHandler da.Completed, Sub(s As Object, ev As EventArgs)
                                     If boolisExpanded = False Then Visibility = Windows.Visibility.Collapsed
                                 End Sub
        BeginAnimation(OpacityProperty, da)
    End Sub

    Private Sub ucMenu_MouseLeave(ByVal sender As Object, ByVal e As System.Windows.Input.MouseEventArgs)

        ' Auto-hide applies only while the menu floats in the window and is expanded.
        If boolDock = False AndAlso isExpanded = True Then isExpanded = False

    End Sub

    Private Sub grdPopout_MouseLeftButtonUp(sender As Object, e As MouseButtonEventArgs)

        ' The pop-in and pop-out image reuses the same docking switch.
        MenuDocking()

    End Sub

    ''' <summary>
    ''' Docks the menu to either the page or window level when the menu is changing states
    ''' </summary>
    Friend Sub MenuDocking()
        Dim grdMenu As Grid

        ' The parent grid's Tag records whether the menu currently sits in the main window or on
        ' the main page.
        grdMenu = FindParent(Of Grid)(Me)

        If IsNothing(grdMenu) = False Then

            ' When Authenticated is True, the menu only moves from the page to the window, never
            ' back.
            If Authenticated = True Then


                If grdMenu.Tag = MenuParent.MainPage Then

                    ' A WPF element can have only one parent, so it must be removed before it is
                    ' added to the other grid.
                    grdMenu.Children.Remove(Me)
                    ' Stays hidden in the window until isExpanded fades it in.
                    Visibility = Windows.Visibility.Hidden
                    MainWindow.grdMenu.Children.Add(Me)
                    boolDock = False
                    imgPopIn.Visibility = Windows.Visibility.Visible
                    imgPopout.Visibility = Windows.Visibility.Hidden
                    MainWindow.MinWidth = SoltaZoWidth
                End If

            Else
                grdMenu.Children.Remove(Me)

                If grdMenu.Tag = MenuParent.MainWindow Then

                    MainPage.grdMenu.Children.Add(Me)
                    MainHeader.grdMenu.Visibility = Windows.Visibility.Hidden
                    boolDock = True
                    imgPopIn.Visibility = Windows.Visibility.Hidden
                    imgPopout.Visibility = Windows.Visibility.Visible
                    ' Example: a window minimum of 800 and a menu minimum of 200 give 1000, and a
                    ' narrower window is widened to 1000.
                    MainWindow.MinWidth = MainWindow.MinWidth + Me.MinWidth
                    If MainWindow.Width < MainWindow.MinWidth Then
                        MainWindow.Width = MainWindow.MinWidth
                    End If

                ElseIf grdMenu.Tag = MenuParent.MainPage Then
                    MainWindow.grdMenu.Children.Add(Me)
                    MainHeader.grdMenu.Visibility = Windows.Visibility.Visible
                    boolDock = False
                    imgPopIn.Visibility = Windows.Visibility.Visible
                    imgPopout.Visibility = Windows.Visibility.Hidden
                    ' Returning resets the minimum to SoltaZoWidth instead of subtracting,
                    ' so repeated moves don't pile up width.
                    MainWindow.MinWidth = SoltaZoWidth
                End If
            End If
        End If

    End Sub

#End Region

#Region " Purchase Message Credits "

    Private Sub imgClose_MouseLeftButtonUp(sender As Object, e As System.Windows.Input.MouseButtonEventArgs)
        sb_ppCredits(False)
    End Sub

    Private Sub tbPurchaseLink_MouseLeftButtonUp(sender As Object, e As System.Windows.Input.MouseButtonEventArgs)
        sb_ppCredits(True)
    End Sub

    ''' <summary>
    ''' Opening shows the panel with the GrowIn storyboard and loads card data only when the list is
    ''' empty, whether its source is null or it has zero items. It also disables the company, menu
    ''' and refresh areas until the panel is closed.
    ''' </summary>
    Private Sub sb_ppCredits(pboolOpen As Boolean)

        If pboolOpen = True Then

            grdPurchaseCredits.Visibility = Windows.Visibility.Visible
            ' The storyboard's resource key is the description of Animate.GrowIn; TryCast yields
            ' Nothing if that resource is not a Storyboard.
            Dim GrowIn As Storyboard = TryCast(FindResource(String.Format(GetEnumDescription(Animate.GrowIn))), Storyboard)
            GrowIn.Begin(grdPurchaseCredits)
            If cbCreditCards.ItemsSource Is Nothing Then
                sb_Credits_Open()
            Else
                If cbCreditCards.Items.Count = 0 Then
                    sb_Credits_Open()
                End If
            End If

            grdCompany.IsEnabled = False
            svMenu.IsEnabled = False
            grdRefresh.IsEnabled = False
        Else

            grdPurchaseCredits.Visibility = Windows.Visibility.Hidden
            grdCompany.IsEnabled = True
            svMenu.IsEnabled = True
            grdRefresh.IsEnabled = True
        End If
    End Sub

    Private Sub sb_Credits_Open()
        ' The busy indicator is set before the load and cleared after it, whether or not an error
        ' was reported.
        biPurchaseCredits.IsBusy = True

        Try

        Catch ex As Exception
            CustomMessageBox.Show(ServiceError(Me.GetType.FullName, System.Reflection.MethodBase.GetCurrentMethod.Name, ex.StackTrace.ToString, ex.Message.ToString), "Error", MessageBoxButton.OK, MessageBoxImage.Error)
        End Try

        biPurchaseCredits.IsBusy = False

    End Sub

#End Region

End Class
