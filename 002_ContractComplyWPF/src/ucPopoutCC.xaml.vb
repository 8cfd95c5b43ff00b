' Lets a page move out of the main window's frame into its own helper window, and back again. A
' click decides which case applies from the hosting window's Tag. In the main window it detaches
' mPage, hides this control and opens the page in a HelperWindowCC, remembering the current title.
' Elsewhere it navigates the main frame back to mPage, restores that title and closes the helper
' window. mPage has to be assigned before the click, and the Loaded handler picks the matching
' icon.
Imports System.ComponentModel
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Input

Public Class ucPopoutCC

    Protected Friend mstrWindowTitle As String
    Protected Friend mPage As Page

    ' *-------------------------------------------------------------------*
    ' | Popout Click Event                                                |
    ' *-------------------------------------------------------------------*
    Private Sub grdPopout_MouseLeftButtonUp(sender As Object, e As MouseButtonEventArgs)

        If mPage Is Nothing Then
            CustomMessageBox.Show("Unable to perform Window Popout.")
            Exit Sub
        End If

        Dim parentWindow As Window = CCSharedLibrary.FindParent(Of Window)(Me)

        If parentWindow.Tag = CCSharedLibrary.WindowsList.MainWindow Then
            ' Pop Out of the Main Window
            If mPage.Tag = RC_Common.Enums_SoltaZo.RCListbarItem.Home Then Exit Sub
            ' The page is cleared from the main frame before it is handed to the helper window,
            ' since a WPF element can have only one parent.
            CCSharedLibrary.MainFrame.Content = Nothing
            Me.Visibility = Windows.Visibility.Collapsed
            mstrWindowTitle = CCSharedLibrary.SetPageTitle

            ' The Home page stays in the main frame and never gets a separate window.
            If mPage.Tag = RC_Common.Enums_SoltaZo.RCListbarItem.Home Then
            Else
                Dim helperWindow As New HelperWindowCC(mPage, mstrWindowTitle, 2, True)
                helperWindow.Show()
            End If

            CCSharedLibrary.SetPageTitle = CCSharedLibrary.GetEnumDescription(RC_Common.Enums_SoltaZo.RC_TitleList.Home)
        Else
            ' Pop Back Into the Main Window
            CCSharedLibrary.MainFrame.Navigate(mPage)
            ' Restores the title captured when the page was popped out, which the main window had
            ' replaced with the Home title in the meantime.
            CCSharedLibrary.SetPageTitle = mstrWindowTitle
            parentWindow.Close()
        End If

    End Sub

    ' *-------------------------------------------------------------------*
    ' | Form Load Event                                                   |
    ' *-------------------------------------------------------------------*
    Private Sub ucPopout_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded

        If DesignerProperties.GetIsInDesignMode(Me) Then Exit Sub

        Dim parentWindow As Window = CCSharedLibrary.FindParent(Of Window)(Me)

        If parentWindow.Tag = CCSharedLibrary.WindowsList.MainWindow Then
            imgPopout.Visibility = Windows.Visibility.Visible
            imgPopIn.Visibility = Windows.Visibility.Collapsed
        Else
            imgPopout.Visibility = Windows.Visibility.Collapsed
            imgPopIn.Visibility = Windows.Visibility.Visible
        End If

    End Sub

End Class
