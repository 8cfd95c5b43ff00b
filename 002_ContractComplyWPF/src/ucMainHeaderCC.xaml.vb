''' <summary>
''' Top of the main window: the page title, and the menu button shown while the menu is undocked.
''' </summary>
Public Class ucMainHeaderCC

    Private Sub grdMenu_MouseLeftButtonUp(sender As Object, e As MouseButtonEventArgs)
        CCSharedLibrary.MainMenu.isExpanded = True
    End Sub

End Class
