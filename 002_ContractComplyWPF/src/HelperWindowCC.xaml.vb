' Hosts a page or user control in a frame inside a separate styled window. The constructor stores
' the page, a size-mode code and a popout flag. Loaded then labels the window, applies the size
' mode and navigates the frame to the page, or to the user control a caller put in
' mucUserControlToTransfer. Size modes other than 2 size the window to its content, and
' SizeChanged then locks resizing.
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Navigation

Public Class HelperWindowCC
    Inherits CustomWindow

    Friend mpgPageToTransfer As Page
    Friend mucUserControlToTransfer As UserControl

    Private mintWindowState As Integer
    Private mboolPopout As Boolean
    Private mboolNoResize As Boolean

    ''' <summary>
    ''' The title passed to the base class is replaced in Loaded by the main window's title.
    ''' </summary>
    Public Sub New(ppgPage As Page, pstrTitle As String, pintWindowState As Integer, pboolPopout As Boolean)
        MyBase.New(pstrTitle)
        InitializeComponent()
        mpgPageToTransfer = ppgPage
        mintWindowState = pintWindowState
        mboolPopout = pboolPopout
    End Sub

    Private Sub HelperWindow_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        brdMain.BorderBrush = Me.FindResource("RCPrimaryColor1")
    End Sub

    Private Sub HelperWindow_Deactivated(sender As Object, e As EventArgs) Handles Me.Deactivated
        brdMain.BorderBrush = Me.FindResource("RCPrimaryColor5")
    End Sub

    Private Sub HelperWindow_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Me.Tag = CCSharedLibrary.WindowsList.HelperWindow
        Me.Name = CCSharedLibrary.GetEnumDescription(CCSharedLibrary.WindowsList.HelperWindow)

        Me.Title = CCSharedLibrary.MainWindow.Title

        ' Mode 2 takes its minimum size from the shared library. Mode 1 and any other value size
        ' to content and set the flag that SizeChanged uses to lock resizing.
        Select Case mintWindowState
            Case 2
                Me.MinHeight = CCSharedLibrary.SoltaZoHeight
                Me.MinWidth = CCSharedLibrary.SoltaZoWidth
            Case 1
                Me.SizeToContent = SizeToContent.WidthAndHeight
                mboolNoResize = True
            Case Else
                Me.SizeToContent = SizeToContent.WidthAndHeight
                mboolNoResize = True
        End Select

        ' The page wins when both are set; with neither, the frame stays empty.
        If mpgPageToTransfer Is Nothing = False Then
            HelperWindowMainFrame.Navigate(mpgPageToTransfer)
        ElseIf mucUserControlToTransfer Is Nothing = False Then
            HelperWindowMainFrame.Navigate(mucUserControlToTransfer)
        End If
    End Sub

    Private Sub HelperWindow_LocationChanged(sender As Object, e As EventArgs) Handles Me.LocationChanged
        ' Gives logical focus back to the window itself after each move.
        Input.FocusManager.SetFocusedElement(Me, Me)
    End Sub

    Private Sub sb_Generic()
        ' Only mode 2 maximizes. Size-to-content is turned off first, so the window's size comes
        ' from the maximized state.
        If mintWindowState = 2 Then
            Me.SizeToContent = SizeToContent.Manual
            Me.WindowState = Windows.WindowState.Maximized
        End If

        Me.Activate()
        Me.Focus()
    End Sub

    Private Sub HelperWindowMainFrame_Navigated(sender As Object, e As NavigationEventArgs) Handles HelperWindowMainFrame.Navigated
        ' Does nothing unless the window was created as a popout.
        If mboolPopout = False Then
            Exit Sub
        End If

        Try
            Dim xPage As Page

            xPage = HelperWindowMainFrame.Content
        Catch ex As Exception

        End Try
    End Sub

    Private Sub HelperWindow_SizeChanged(sender As Object, e As SizeChangedEventArgs) Handles Me.SizeChanged
        ' Applied on size changes, after Loaded has picked the mode and size-to-content has set
        ' the window's size.
        If mboolNoResize = True Then
            Me.ResizeMode = ResizeMode.NoResize
        End If

    End Sub
End Class
