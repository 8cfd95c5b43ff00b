' Wraps a WPF PasswordBox (pwCustom) in a bordered grid and passes the password, mask character,
' background and size settings through to those inner elements. A popup (ppPassowrdRules) holds
' rules text set through ToolTip or AdvanceToolTip, and it opens while the box has focus, but only
' when mboolRules is True. Valid chooses the border style, brdNormal or brdMandatory, and the
' control's own focus handlers switch between that style and brdFocus, so set Valid before the
' control takes focus.
Imports System.Windows.Controls.Primitives

Partial Public Class ucPassword

    Dim blnIsValid As Boolean
    ''' <summary>
    ''' Gates all four pwCustom popup handlers; while it is False (its default), focus and mouse
    ''' changes neither open nor close the rules popup.
    ''' </summary>
    Dim mboolRules As Boolean

    ''' <summary>
    ''' ToolTip and AdvanceToolTip both write the same popup text, so whichever was set last is what
    ''' the popup shows.
    ''' </summary>
    Private strAdvanceToolTip As String
    Private mstrLoginID As String

    ''' <summary>
    ''' Get/Set Tooltip reference
    ''' </summary>
    Public Property ToolTip() As String
        Get
            ' Reads the popup text directly, so after AdvanceToolTip is set this returns that
            ' value, not an earlier ToolTip value.
            Return ppPassowrdRules.Text
        End Get
        Set(ByVal value As String)
            ppPassowrdRules.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Set advance tooltip text.
    ''' </summary>
    Property AdvanceToolTip() As String
        Get
            Return strAdvanceToolTip
        End Get
        Set(ByVal value As String)
            strAdvanceToolTip = value
            ppPassowrdRules.Text = strAdvanceToolTip
        End Set
    End Property

    ''' <summary>
    ''' Set login id to display the correct advance tool tip.
    ''' </summary>
    Public WriteOnly Property LoginID() As String
        Set(ByVal value As String)
            mstrLoginID = value
        End Set
    End Property

    Private Sub pwCustom_GotFocus(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles pwCustom.GotFocus
        If mboolRules = False Then
            Exit Sub
        End If

        ' Paired with pwCustom_LostFocus: focus entering the box opens the popup and focus leaving
        ' closes it.
        ppPassowrdRules.IsOpen = True
    End Sub

    Private Sub pwCustom_MouseEnter(sender As System.Object, e As System.Windows.Input.MouseEventArgs) Handles pwCustom.MouseEnter
        If mboolRules = False Then
            Exit Sub
        End If
        ' With StaysOpen True, clicks outside the popup do not close it while the pointer is over
        ' the box.
        ppPassowrdRules.StaysOpen = True
    End Sub

    Private Sub pwCustom_MouseLeave(ByVal sender As Object, ByVal e As System.Windows.Input.MouseEventArgs) Handles pwCustom.MouseLeave
        If mboolRules = False Then
            Exit Sub
        End If

        ' With StaysOpen False once the pointer leaves, a click outside the popup closes it even
        ' if the box keeps focus.
        ppPassowrdRules.StaysOpen = False
    End Sub

    Private Sub pwCustom_LostFocus(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles pwCustom.LostFocus
        If mboolRules = False Then
            Exit Sub
        End If

        ppPassowrdRules.IsOpen = False
    End Sub

    Public Property Password As String
        Get
            Return pwCustom.Password
        End Get
        Set(ByVal value As String)
            pwCustom.Password = value

        End Set
    End Property
    Public Property PasswordChar As Char
        Get
            Return pwCustom.PasswordChar
        End Get
        Set(ByVal value As Char)
            pwCustom.PasswordChar = value
        End Set
    End Property

    Private Sub ucPassword_Loaded(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs)

    End Sub

    Public Shadows Property Background() As System.Windows.Media.Brush
        Get
            Return pwCustom.Background
        End Get
        Set(ByVal value As System.Windows.Media.Brush)
            ' The setter paints both the grid and the box, but the getter reads only the box's
            ' brush.
            grdTextArea.Background = value
            pwCustom.Background = value
        End Set
    End Property

#Region "Standard Properties"

    ''' <summary>
    ''' Get/Set the Height reference
    ''' </summary>
    Public Shadows Property Height() As Double
        Get
            ' Shadows means these sizes apply to grdLayoutRoot only when the caller holds a
            ' ucPassword reference; through a base-type reference the UserControl's own Height is
            ' used instead.
            Return grdLayoutRoot.Height
        End Get
        Set(ByVal value As Double)
            grdLayoutRoot.Height = value
        End Set
    End Property

    ''' <summary>
    ''' Get/Set the minimum Height property
    ''' </summary>
    Public Shadows Property MinHeight() As Double
        Get
            Return grdLayoutRoot.MinHeight
        End Get
        Set(ByVal value As Double)
            grdLayoutRoot.MinHeight = value
        End Set
    End Property

    ''' <summary>
    ''' Get/Set the maximum Height property
    ''' </summary>
    Public Shadows Property MaxHeight() As Double
        Get
            Return grdLayoutRoot.MaxHeight
        End Get
        Set(ByVal value As Double)
            grdLayoutRoot.MaxHeight = value
        End Set
    End Property

    ''' <summary>
    ''' Get/Set the Width reference
    ''' </summary>
    Public Shadows Property Width() As Double
        Get
            Return grdLayoutRoot.Width
        End Get
        Set(ByVal value As Double)
            grdLayoutRoot.Width = value
        End Set
    End Property

    ''' <summary>
    ''' Get/Set the minimum Width property
    ''' </summary>
    Public Shadows Property MinWidth() As Double
        Get
            Return grdLayoutRoot.MinWidth
        End Get
        Set(ByVal value As Double)
            grdLayoutRoot.MinWidth = value
        End Set
    End Property

    ''' <summary>
    ''' Get/Set the maximum Width property
    ''' </summary>
    Public Shadows Property MaxWidth() As Double
        Get
            Return grdLayoutRoot.MaxWidth
        End Get
        Set(ByVal value As Double)
            grdLayoutRoot.MaxWidth = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Bool value for IsRequired - apply style change if set to false
    ''' </summary>
    Property Valid() As Boolean
        Get
            Return blnIsValid
        End Get
        Set(ByVal value As Boolean)
            ' Setting Valid applies its style at once, for example Valid = False shows
            ' brdMandatory even if the control is focused.
            blnIsValid = value
            If blnIsValid = True Then
                brdMain.Style = Me.FindResource("brdNormal")
            Else
                brdMain.Style = Me.FindResource("brdMandatory")
            End If
        End Set
    End Property

    'Apply Highlighted style when focus is given to control - requires that we know what the control is before applying the style.
    Private Sub ucPassword_GotFocus(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles Me.GotFocus
        ' An invalid control keeps brdMandatory while focused, so the mandatory highlight is not
        ' hidden by the focus style.
        If Valid = True Then
            brdMain.Style = Me.FindResource("brdFocus")
        End If
        ' Selecting all existing characters makes the next keystroke replace the whole password
        ' rather than append to it.
        pwCustom.SelectAll()
    End Sub

    Private Sub ucPassword_LostFocus(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles Me.LostFocus
        ' Restores the same style the Valid setter would choose, undoing brdFocus when focus
        ' leaves.
        If Valid Then
            brdMain.Style = Me.FindResource("brdNormal")
        Else
            brdMain.Style = Me.FindResource("brdMandatory")
        End If
    End Sub

End Class
