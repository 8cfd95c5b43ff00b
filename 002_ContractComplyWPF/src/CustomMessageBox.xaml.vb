' Shows a modal, styled replacement for the standard message box and returns the answer the user
' gave. Each shared Show overload builds a new window, fills its rich text box with a paragraph
' from fn_MessageToParagraph, reveals the buttons and icon asked for, then blocks in ShowDialog
' and returns the shared mDialogResult. The click handlers and the KeyUp handler write that shared
' result before closing. Loaded first resets it to None, so a dialog closed without an answer
' returns None. The Escape and Enter shortcuts depend on mbtnButtons, which only
' sb_MessageBoxButtonSelection sets.
Imports System.Text.RegularExpressions
Imports System.Windows
Imports System.Windows.Controls

Public Class CustomMessageBox
    Inherits CustomWindow

    ''' <summary>
    ''' Shared by all instances, so the shared Show methods can still read the answer after
    ''' ShowDialog returns and the window has closed.
    ''' </summary>
    Friend Shared mDialogResult As Windows.MessageBoxResult
    ''' <summary>
    ''' Button style of the last dialog that went through sb_MessageBoxButtonSelection; the KeyUp
    ''' handler reads it to map Escape and Enter to an answer. ShowConfirmation never sets it, so in
    ''' that dialog it keeps the previous dialog's value.
    ''' </summary>
    Friend Shared mbtnButtons As MessageBoxButton
    ''' <summary>
    ''' Number from 1 to 4 chosen with the digit keys on the dialog titled "Select Webservice
    ''' Location"; nothing resets it between dialogs.
    ''' </summary>
    Friend Shared ResultInteger As Integer

    ''' <summary>
    ''' Hides all four buttons and sets no button style, so no click can give an answer; the result
    ''' comes from the keyboard handler or stays None.
    ''' </summary>
    Public Shared Function ShowConfirmation(pstrMessage As String, pstrTitle As String) As MessageBoxResult
        Dim xWin As New CustomMessageBox

        xWin.Title = pstrTitle

        ' Clears the document so the formatted paragraph is its only block.
        xWin.rtbMessage.Document.Blocks.Clear()
        xWin.rtbMessage.Document.Blocks.Add(xWin.fn_MessageToParagraph(pstrMessage))


        xWin.btnCancel.Visibility = Windows.Visibility.Collapsed
        xWin.btnNo.Visibility = Windows.Visibility.Collapsed
        xWin.btnOK.Visibility = Windows.Visibility.Collapsed
        xWin.btnYes.Visibility = Windows.Visibility.Collapsed

        xWin.ShowDialog()

        Return mDialogResult
    End Function

    ''' <summary>
    ''' With only a message, the title is empty and OK and Cancel are shown.
    ''' </summary>
    Public Shared Shadows Function Show(pstrMessage As String) As Windows.MessageBoxResult
        Dim xWin As New CustomMessageBox

        xWin.Title = String.Empty

        xWin.rtbMessage.Document.Blocks.Clear()
        xWin.rtbMessage.Document.Blocks.Add(xWin.fn_MessageToParagraph(pstrMessage))

        xWin.sb_MessageBoxButtonSelection(MessageBoxButton.OKCancel)

        xWin.ShowDialog()

        Return mDialogResult
    End Function

    Public Shared Shadows Function Show(pstrMessage As String, pstrCaption As String) As Windows.MessageBoxResult
        Dim xWin As New CustomMessageBox

        xWin.Title = pstrCaption

        xWin.rtbMessage.Document.Blocks.Clear()
        xWin.rtbMessage.Document.Blocks.Add(xWin.fn_MessageToParagraph(pstrMessage))

        xWin.sb_MessageBoxButtonSelection(MessageBoxButton.OKCancel)

        xWin.ShowDialog()

        Return mDialogResult
    End Function

    Public Shared Shadows Function Show(pstrMessage As String, pstrCaption As String, pbtnButtons As MessageBoxButton) As Windows.MessageBoxResult
        Dim xWin As New CustomMessageBox

        xWin.Title = pstrCaption

        xWin.rtbMessage.Document.Blocks.Clear()
        xWin.rtbMessage.Document.Blocks.Add(xWin.fn_MessageToParagraph(pstrMessage))

        xWin.sb_MessageBoxButtonSelection(pbtnButtons)

        xWin.ShowDialog()

        Return mDialogResult
    End Function

    ''' <summary>
    ''' The only overload that picks an icon; the others leave pathIcon's style unchanged.
    ''' </summary>
    Public Shared Shadows Function Show(pstrMessage As String, pstrCaption As String, pbtnButtons As MessageBoxButton, pIcon As MessageBoxImage) As Windows.MessageBoxResult
        Dim xWin As New CustomMessageBox

        xWin.Title = pstrCaption

        xWin.rtbMessage.Document.Blocks.Clear()
        xWin.rtbMessage.Document.Blocks.Add(xWin.fn_MessageToParagraph(pstrMessage))

        xWin.sb_MessageBoxButtonSelection(pbtnButtons)

        xWin.sb_MessageBoxIconSelection(pIcon)

        xWin.ShowDialog()

        Return mDialogResult
    End Function

    ''' <summary>
    ''' Each button handler stores its answer in the shared field before closing, because ShowDialog
    ''' returns after Close and the caller then reads that field.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As RoutedEventArgs) Handles btnOK.Click
        mDialogResult = MessageBoxResult.OK
        Me.Close()
    End Sub

    Private Sub btnYes_Click(sender As Object, e As RoutedEventArgs) Handles btnYes.Click
        mDialogResult = MessageBoxResult.Yes
        Me.Close()
    End Sub

    Private Sub btnNo_Click(sender As Object, e As RoutedEventArgs) Handles btnNo.Click
        mDialogResult = MessageBoxResult.No
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As RoutedEventArgs) Handles btnCancel.Click
        mDialogResult = MessageBoxResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only makes buttons visible and never hides any. Records the style so the keyboard handler
    ''' knows which answers apply.
    ''' </summary>
    Private Sub sb_MessageBoxButtonSelection(pbtnButtons As MessageBoxButton)
        mbtnButtons = pbtnButtons

        Select Case pbtnButtons
            Case MessageBoxButton.OK
                btnOK.Visibility = Windows.Visibility.Visible
            Case MessageBoxButton.OKCancel
                btnOK.Visibility = Windows.Visibility.Visible
                btnCancel.Visibility = Windows.Visibility.Visible
            Case MessageBoxButton.YesNo
                btnYes.Visibility = Windows.Visibility.Visible
                btnNo.Visibility = Windows.Visibility.Visible
            Case MessageBoxButton.YesNoCancel
                btnYes.Visibility = Windows.Visibility.Visible
                btnNo.Visibility = Windows.Visibility.Visible
                btnCancel.Visibility = Windows.Visibility.Visible
        End Select
    End Sub

    ''' <summary>
    ''' Maps the image to a named style resource. Error and Stop share one style, and any value not
    ''' listed, such as None, leaves the icon as it was. FindResource throws if a named style is
    ''' missing.
    ''' </summary>
    Private Sub sb_MessageBoxIconSelection(pIcon As MessageBoxImage)
        Select Case pIcon
            Case MessageBoxImage.Information
                pathIcon.Style = Me.FindResource("MessageBoxInfo")
            Case MessageBoxImage.Error, MessageBoxImage.Stop
                pathIcon.Style = Me.FindResource("MessageBoxError")
            Case MessageBoxImage.Warning
                pathIcon.Style = Me.FindResource("MessageBoxWarning")
            Case MessageBoxImage.Question
                pathIcon.Style = Me.FindResource("MessageBoxQuestion")
        End Select
    End Sub

    ''' <summary>
    ''' Builds one paragraph with a run for each space-separated word, each followed by a space, and
    ''' highlights the words after certain labels. For "Call Ph: 555 1234 now" the words are Call,
    ''' Ph:, 555, 1234, now; at "Ph:" (index 1), 1 + 2 is less than 5, so 555 and 1234 get the
    ''' primary color and semibold, and the loop resumes at "now". Moving i inside the loop skips
    ''' the words already used.
    ''' </summary>
    Private Function fn_MessageToParagraph(pstrMessage As String) As Documents.Paragraph
        Dim xParagraph As New Documents.Paragraph
        Dim xRun As Documents.Run
        Dim strWords As String()
        Dim strMessage As String

        ' Trimmed before splitting so leading and trailing spaces add no extra words. Only the
        ' space character separates words, so tabs and line breaks stay inside them.
        strMessage = pstrMessage.Trim

        strWords = strMessage.Split(New Char() {" "c})

        For i = 0 To strWords.Length - 1
            xRun = New Documents.Run

            ' The bound checks make sure the following words exist before they are used. Without
            ' them the label falls through to the later branches and is shown plain.
            If strWords(i).Trim = "Ph:" AndAlso i + 2 < strWords.Length Then
                ' The label run is added here because xRun is about to be replaced; the last run
                ' of each branch is added at the bottom of the loop.
                xRun.Text = strWords(i) & " "
                xParagraph.Inlines.Add(xRun)
                i = i + 1

                xRun = New Documents.Run
                xRun.Text = strWords(i) & " "
                xRun.Foreground = Me.FindResource("RCPrimaryColor1")
                xRun.FontWeight = FontWeights.SemiBold
                xParagraph.Inlines.Add(xRun)
                i = i + 1

                xRun = New Documents.Run
                xRun.Text = strWords(i) & " "
                xRun.Foreground = Me.FindResource("RCPrimaryColor1")
                xRun.FontWeight = FontWeights.SemiBold
            ElseIf strWords(i).Trim = "Email:" AndAlso i + 1 < strWords.Length Then
                xRun.Text = strWords(i) & " "
                xParagraph.Inlines.Add(xRun)
                i = i + 1

                xRun = New Documents.Run
                xRun.Text = strWords(i) & " "
                xRun.Foreground = Me.FindResource("RCPrimaryColor1")
                xRun.FontWeight = FontWeights.SemiBold
                xRun.TextDecorations = TextDecorations.Underline
                xRun.Cursor = System.Windows.Input.Cursors.Hand
                ' sb_OpenEmail receives the pressed run as sender and reads the address from its
                ' text.
                AddHandler xRun.PreviewMouseLeftButtonDown, AddressOf sb_OpenEmail
            ElseIf (strWords(i).Trim = "Assignment#" Or strWords(i).Trim.ToUpper = "REPROSID") AndAlso i + 1 < strWords.Length Then
                xRun.Text = strWords(i) & " "
                xParagraph.Inlines.Add(xRun)
                i = i + 1

                xRun = New Documents.Run
                xRun.Text = strWords(i) & " "
                xRun.FontWeight = FontWeights.SemiBold
            ElseIf fn_IsNumeric(strWords(i).Trim) Then
                xRun.Text = strWords(i) & " "
                xRun.FontWeight = FontWeights.SemiBold
            ElseIf strWords(i).Trim = "NO" Then
                xRun.Text = strWords(i) & " "
                xRun.FontWeight = FontWeights.SemiBold
            Else
                xRun.Text = strWords(i) & " "
            End If

            xParagraph.Inlines.Add(xRun)
        Next

        Return xParagraph
    End Function

    ''' <summary>
    ''' Accepts a string made only of decimal digits, at most 50 of them. There is no sign, decimal
    ''' point or separator, so "12345" passes while "12.5" and "-3" fail.
    ''' </summary>
    Private Function fn_IsNumeric(pstrValue As String) As Boolean
        Dim xPattern As String = "^\d{0,50}$"
        Dim xMatch As Match = Regex.Match(pstrValue, xPattern)

        If xMatch.Success = True Then
            Return (True)
        Else
            Return (False)
        End If
    End Function

    ''' <summary>
    ''' Opens the default mail handler with a mailto URI built from the pressed run's text.
    ''' </summary>
    Private Sub sb_OpenEmail(sender As Object, e As System.Windows.RoutedEventArgs)
        Dim xRun As Documents.Run
        Dim xProc As Process


        If sender Is Nothing Then
            Exit Sub
        End If

        xRun = sender
        xProc = Process.Start("mailto:" & xRun.Text)
    End Sub

    ''' <summary>
    ''' Escape and Enter map to answers based on the shared button style. Digits 1 to 4 choose a
    ''' location, but only on the dialog with that exact title.
    ''' </summary>
    Private Sub CustomMessageBox_KeyUp(sender As Object, e As Windows.Input.KeyEventArgs) Handles Me.KeyUp
        'https://msdn.microsoft.com/en-us/library/system.windows.input.key(v=vs.110).aspx
        Select Case e.Key
            Case Input.Key.Escape
                Select Case mbtnButtons
                    Case MessageBoxButton.OK
                        mDialogResult = MessageBoxResult.OK
                        Me.Close()
                    Case MessageBoxButton.OKCancel
                        mDialogResult = MessageBoxResult.Cancel
                        Me.Close()
                    ' With YesNo, Escape does nothing, so the user has to choose Yes or No.
                    Case MessageBoxButton.YesNo
                    Case MessageBoxButton.YesNoCancel
                        mDialogResult = MessageBoxResult.Cancel
                        Me.Close()
                End Select
            Case Input.Key.Enter
                ' Enter answers OK only when the style has an OK button; the Yes/No styles ignore
                ' it.
                Select Case mbtnButtons
                    Case MessageBoxButton.OK
                        mDialogResult = MessageBoxResult.OK
                        Me.Close()
                    Case MessageBoxButton.OKCancel
                        mDialogResult = MessageBoxResult.OK
                        Me.Close()
                End Select
            Case Input.Key.D1
                If Me.Title = "Select Webservice Location" Then
                    ResultInteger = 1
                    ' Setting DialogResult closes a window shown with ShowDialog. mDialogResult
                    ' stays None from Loaded, so the caller reads ResultInteger instead.
                    Me.DialogResult = True
                End If
            Case Input.Key.D2
                If Me.Title = "Select Webservice Location" Then
                    ResultInteger = 2
                    Me.DialogResult = True
                End If
            Case Input.Key.D3
                If Me.Title = "Select Webservice Location" Then
                    ResultInteger = 3
                    Me.DialogResult = True
                End If
            Case Input.Key.D4
                If Me.Title = "Select Webservice Location" Then
                    ResultInteger = 4
                    Me.DialogResult = True
                End If
        End Select
    End Sub

    Private Sub CustomMessageBox_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        ' Every dialog starts without an answer, so closing it without a button does not return the
        ' previous dialog's.
        mDialogResult = MessageBoxResult.None
        ' Keeps the window 10 units shorter than the usable screen area, so a long message can't
        ' make it taller than the screen.
        Me.MaxHeight = SystemParameters.WorkArea.Height - 10
        Me.Topmost = True
    End Sub

    ''' <summary>
    ''' The active dialog shows the primary border color and stays on top. Deactivated dims the
    ''' border and drops topmost so other windows can cover it.
    ''' </summary>
    Private Sub CustomMessageBox_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        brdMain.BorderBrush = Me.FindResource("RCPrimaryColor1")
        Me.Topmost = True
    End Sub

    Private Sub CustomMessageBox_Deactivated(sender As Object, e As EventArgs) Handles Me.Deactivated
        brdMain.BorderBrush = Me.FindResource("RCPrimaryColor5")
        Me.Topmost = False
    End Sub
End Class
