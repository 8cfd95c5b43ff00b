' When the busy indicator loads, the control zips the local log folder, uploads the archive bytes
' with the shared authentication token, and deletes the folder and zip once the service reports
' success. The busy indicator stays set while this runs. Any error is shown in an error message
' box.
Imports System.Windows
Imports System.Windows.Controls
Imports System.ServiceModel
Imports ContractComplyWPF.CC_V1
Imports System.IO
Imports System.IO.Compression
Imports RC_Common

Partial Public Class ucStatusBarCC
    Inherits UserControl

#Region " Constructor "

#End Region

#Region " Control Events "

    Private Async Sub bi_Loaded(sender As System.Object, e As System.Windows.RoutedEventArgs) Handles bilogs.Loaded

        bilogs.IsBusy = True

        Try

            ' The folder sits under My Documents, in a subfolder named by the title enum
            ' description, with the RCA_Log setting as its name.
            Dim strFilePath As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "/" + CCSharedLibrary.GetEnumDescription(Enums_SoltaZo.RC_TitleList.SoltaZoAuto) + "/" + My.Settings.RCA_Log

            ' Outside production the folder name gets " Test" added, so a setting of "Logs"
            ' becomes "Logs Test" and the archive becomes "Logs Test.zip".
            If Not CCSharedLibrary.IsProduction Then
                strFilePath = strFilePath + " " + "Test"
            End If

            Dim zlogFileName As String = strFilePath + ".zip"

            ' ZipFile.CreateFromDirectory throws if the destination file already exists, so any
            ' earlier archive is removed first.
            If File.Exists(zlogFileName) Then
                File.Delete(zlogFileName)
            End If

            ' If there is no log folder, nothing is uploaded and no message is shown.
            If Directory.Exists(strFilePath) Then

                ' False leaves out the base folder name, so the files sit at the archive's root.
                ZipFile.CreateFromDirectory(strFilePath, zlogFileName, CompressionLevel.Optimal, False)

                Dim zlogFileBytes As Byte() = File.ReadAllBytes(zlogFileName)

                Dim request_Logs = New Request_Logs() With {.AuthenticationToken = CCSharedLibrary.AuthenticationToken, .zipBytes = zlogFileBytes}
                Dim result_Logs As New Result_Logs
                ' This call uses its own client. It is closed after success and aborted on
                ' failure, since a faulted channel can't be closed normally. The exception is then
                ' rethrown to the outer Catch.
                Dim oCCV1 = New CC_V1.CC_V1Client()
                Try
                    result_Logs = Await oCCV1.LogsAsync(request_Logs)
                    oCCV1.Close()
                Catch
                    oCCV1.Abort()
                    Throw
                End Try

                If result_Logs.StatusCode = 1 Then

                    ' Logs are deleted only after status 1, so a failed upload keeps them for the
                    ' next attempt.
                    Directory.Delete(strFilePath, True)
                    File.Delete(zlogFileName)

                Else

                    CustomMessageBox.Show(result_Logs.StatusMessage, "Information", MessageBoxButton.OK, MessageBoxImage.Information)

                End If

            End If

        Catch ex As Exception

            CustomMessageBox.Show(CCSharedLibrary.ServiceError(Me.[GetType]().FullName, System.Reflection.MethodBase.GetCurrentMethod().Name, ex.StackTrace.ToString(), ex.Message.ToString()), "Error", MessageBoxButton.OK, MessageBoxImage.Error)

        End Try

        bilogs.IsBusy = False

    End Sub

#End Region

End Class
