Imports RC_Common
Imports ContractComplyWPF.CC_V1

''' <summary>
''' The start. The App Exchange (the program RCA_Path_Prod / RCA_Path_Test name) starts this client with the
''' user's login name and password as its own sign-in gave them back (Result_Authenticate.LoginName and
''' .Password). The client signs in to CC_V1 with them for the CC module and keeps the user's fields every screen
''' reads; then MainWindowCC (StartupUri) opens and loads the menu. Started without them, or when the sign-in
''' is not a successful one (or a CalmeTec admin's) with the CC module, the client opens the App Exchange instead
''' and ends.
''' </summary>
Class Application

    Private Sub Application_Startup(sender As Object, e As StartupEventArgs) Handles Me.Startup

        CCSharedLibrary.IsProduction = Not AppDomain.CurrentDomain.BaseDirectory.StartsWith(IO.Path.GetDirectoryName(My.Settings.RCA_Path_Test), StringComparison.OrdinalIgnoreCase)

        Try

            If e.Args.Length >= 2 Then

                Dim objCCV1 As New CC_V1Client
                Dim objResult As Result_Authenticate = objCCV1.Authenticate(New Request_Authenticate With {.UserName = e.Args(0), .Password = e.Args(1), .ModuleID = Enums_SoltaZoModules.CC,
                    .DeviceName = Environment.MachineName, .SoftwarePackageAndVersion = "ContractComplyWPF " & Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString()})
                objCCV1.Close()

                ' The service also hands a token when the password must be changed or has expired, and to a user
                ' without the CC module; only a successful sign-in with the module opens the main window.
                Dim blnSignedIn As Boolean = objResult.StatusCode = Enums_SoltaZo.AuthenticateResult.AuthenticationSuccessful OrElse objResult.StatusCode = Enums_SoltaZo.AuthenticateResult.AdminBypassUser
                If blnSignedIn AndAlso objResult.AccessModule Then
                    CCSharedLibrary.AuthenticationToken = objResult.AuthenticationToken
                    CCSharedLibrary.intCompanyID = objResult.CompanyID
                    CCSharedLibrary.intCompanyTypeID = objResult.CompanyTypeID
                    CCSharedLibrary.Col_State = objResult.Col_States
                    CCSharedLibrary.Authenticated = True
                    Exit Sub
                End If

                CustomMessageBox.Show(If(blnSignedIn, CCSharedLibrary.GetEnumDescription(Enums_SoltaZo.AuthenticateResult.NoModuleAccess), objResult.StatusMessage), "Information", MessageBoxButton.OK, MessageBoxImage.Information)

            End If

            Process.Start(If(CCSharedLibrary.IsProduction, My.Settings.RCA_Path_Prod, My.Settings.RCA_Path_Test))

        Catch ex As Exception
            CustomMessageBox.Show(CCSharedLibrary.ServiceError(Me.GetType().FullName, Reflection.MethodBase.GetCurrentMethod().Name, ex.StackTrace.ToString(), ex.Message.ToString()), "Error", MessageBoxButton.OK, MessageBoxImage.Error)
        End Try

        ' As MainWindowCC does, the process ends at once, so the main window never opens.
        Environment.Exit(-1)

    End Sub

End Class
