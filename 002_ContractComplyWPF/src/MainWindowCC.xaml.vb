' Hosts the main WPF window of the Contract Comply client. On load it exits if there is no
' internet connection; otherwise it maximises itself and publishes its menu, notification, header
' and status parts through shared properties on CCSharedLibrary. It then shows the assembly
' version, hides the frame's navigation controls, shows MainPageCC and loads the menu. sb_Install
' downloads an installer to the Downloads folder, starts it and ends the process. Window_Closing
' clears the shared Authenticated flag.
Option Explicit On
Option Infer Off

Imports System.Net

Imports RC_Common
Imports CC = ContractComplyWPF.CC_V1

Imports System.Windows
Imports System.Windows.Input
Class MainWindowCC

    Private Sub MainWindow_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        brdMain.BorderBrush = FindResource("RCPrimaryColor1")

    End Sub

    Private Sub MainWindow_Deactivated(sender As Object, e As EventArgs) Handles Me.Deactivated

        'Removes Focus Borders
        FocusManager.SetFocusedElement(Me, Me)

    End Sub

    Private Sub MainWindow_LocationChanged(sender As Object, e As EventArgs) Handles Me.LocationChanged

        'Removes Focus Borders
        FocusManager.SetFocusedElement(Me, Me)

    End Sub

    Public WithEvents EAR As EmbeddedAssemblyResolverClass

    Private Sub MainWindow_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded

        Try

            If Not CCSharedLibrary.IsInternetConnection() Then
                CustomMessageBox.Show(CCSharedLibrary.GetEnumDescription(Enums_SoltaZo.RC_TitleList.InternetConnect), "Warning", MessageBoxButton.OK, MessageBoxImage.Warning)
                ' Environment.Exit ends the process at once with code -1, so nothing after this
                ' runs.
                System.Environment.Exit(-1)
            End If

            Me.WindowState = WindowState.Maximized
            Me.MinHeight = CCSharedLibrary.SoltaZoHeight
            Me.MinWidth = CCSharedLibrary.SoltaZoWidth

            ' This must be set before the Navigate call below, which reaches MainFrame through
            ' this shared reference rather than through Me.
            CCSharedLibrary.MainWindow = Me

            'Boilerplate to ensure only one menu object instance shared between components
            CCSharedLibrary.MainMenu = Me.MenuPopoutCC
            grdMenu.Tag = CCSharedLibrary.MenuParent.MainWindow

            CCSharedLibrary.Notifications = Me.NotificationPopoutCC
            CCSharedLibrary.MainHeader = Me.MainHeaderCC

            CCSharedLibrary.Status = Me.StatusBarCC
            CCSharedLibrary.Status.txtStatusVersion.Text = Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString()

            'Hides the test log field
            CCSharedLibrary.Status.txtLog.Visibility = Windows.Visibility.Hidden
            CCSharedLibrary.Status.txtLog.IsEnabled = False

            MainFrame.NavigationUIVisibility = Navigation.NavigationUIVisibility.Hidden
            ' These command objects are shared, so clearing their gestures removes shortcuts such
            ' as Backspace, Alt+Left and F5 for every frame in the process, and with the
            ' navigation UI hidden the user has no built-in way to move through the frame's
            ' journal.
            NavigationCommands.BrowseBack.InputGestures.Clear()
            NavigationCommands.BrowseForward.InputGestures.Clear()
            NavigationCommands.Refresh.InputGestures.Clear()

            Dim objMainDashboardWPF As New MainPageCC

            CCSharedLibrary.MainWindow.MainFrame.Navigate(objMainDashboardWPF)

            ' The start (Application) has signed the user in; the menu loads with the window's parts in place.
            CCSharedLibrary.MainMenu.sub_Mm_Load()

        Catch ex As Exception
            CustomMessageBox.Show(CCSharedLibrary.ServiceError(Me.GetType().FullName, Reflection.MethodBase.GetCurrentMethod().Name, ex.StackTrace.ToString(), ex.Message.ToString()), "Error", MessageBoxButton.OK, MessageBoxImage.Error)
        End Try

    End Sub

    Private Sub sb_Install(pstrURL As String)

        Try

            Dim strFilepath As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "/Downloads/"
            ' The setting chosen by IsProduction supplies the installer's file name, so any
            ' earlier copy at that path is deleted and replaced by the new download.
            If CCSharedLibrary.IsProduction Then
                strFilepath &= "/" & My.Settings.RCD_Prod
            Else
                strFilepath &= "/" & My.Settings.RCD_Test
            End If

            If IO.File.Exists(strFilepath) Then
                IO.File.Delete(strFilepath)
            End If

            Dim objWebClient As New WebClient

            objWebClient.DownloadFile(pstrURL, strFilepath)

            ' Process.Start opens the downloaded file through its shell association, and the
            ' application then exits with -1.
            Process.Start(strFilepath)
            Environment.Exit(-1)

        Catch ex As Exception
            CustomMessageBox.Show(CCSharedLibrary.ServiceError(Me.GetType().FullName, Reflection.MethodBase.GetCurrentMethod().Name, ex.StackTrace.ToString(), ex.Message.ToString()), "Error", MessageBoxButton.OK, MessageBoxImage.Error)
            ' The application exits even on failure, so a failed download or start also ends it
            ' after the error is shown.
            Environment.Exit(-1)
        End Try

    End Sub

    Private Sub Window_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs)

        CCSharedLibrary.Authenticated = False

    End Sub

End Class
