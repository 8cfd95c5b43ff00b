' Shows and hides a notifications panel by fading its opacity, driven entirely by the isExpanded
' property. Setting isExpanded to True makes the control visible and fades it in. Setting it to
' False fades it out and hides it once the fade ends, and moving the mouse off the control sets it
' to False. The Boolean field is the shared state that the fade-out completion checks before
' hiding.
Imports System.ComponentModel
Imports System.Windows
Imports System.Windows.Media.Animation

Public Class ucNotificationsCC

#Region " Initializations "
    Dim boolisExpanded As Boolean

#End Region


#Region " UserControls Code "

    ' *-------------------------------------------------------------------*
    ' | Form Load Event                                                   |
    ' *-------------------------------------------------------------------*
    Private Sub ucNotifications_Loaded(sender As Object, e As RoutedEventArgs)

        ' If In Designer or Command Mode Then Exit Sub
        If DesignerProperties.GetIsInDesignMode(Me) Then Exit Sub

    End Sub

    ' *-------------------------------------------------------------------*
    ' | UserControl Properties                                            |
    ' *-------------------------------------------------------------------*
    ' isExpanded
    Public Property isExpanded

        Get
            Return boolisExpanded
        End Get
        Set(ByVal value)
            ' isExpanded is declared without a type, so the incoming Object is converted to
            ' Boolean here; assigning the same value again still restarts the animation.
            boolisExpanded = value

            If boolisExpanded Then
                ' Show Notifications
                Call sub_Not_AnimateIn()
            Else
                ' Hide Notifications
                Call sub_Not_AnimateOut()
            End If
        End Set

    End Property

    ' Notifications Animation Code
    Private Sub sub_Not_AnimateIn()

        ' Make Visible
        Me.Visibility = Windows.Visibility.Visible

        ' Opacity Animation
        Dim opacityAnimation As New Animation.DoubleAnimation
        ' Fixed From and To values restart the fade from fully transparent even if a fade-out is
        ' still running, and BeginAnimation replaces that running opacity animation.
        opacityAnimation.[From] = 0
        opacityAnimation.[To] = 1
        opacityAnimation.Duration = New Duration(TimeSpan.FromMilliseconds(250))
        ' The first half of the 250 ms, that is the first 125 ms, is spent accelerating from rest,
        ' after which the fade runs at constant speed.
        opacityAnimation.AccelerationRatio = 0.5
        Me.BeginAnimation(OpacityProperty, opacityAnimation)

    End Sub

    Private Sub sub_Not_AnimateOut()

        ' Opacity Animation
        Dim opacityAnimation As New Animation.DoubleAnimation
        opacityAnimation.[From] = 1
        opacityAnimation.[To] = 0
        opacityAnimation.Duration = New Duration(TimeSpan.FromMilliseconds(250))
        opacityAnimation.AccelerationRatio = 0.5

        ' Make Hidden once the fade has finished
        AddHandler opacityAnimation.Completed, Sub(s, ev)
                                                   ' The flag is rechecked because isExpanded may have
                                                   ' been set to True again during the 250 ms fade.
                                                   ' Hidden keeps the control's layout space, unlike
                                                   ' Collapsed.
                                                   If Not boolisExpanded Then Me.Visibility = Windows.Visibility.Hidden
                                               End Sub
        Me.BeginAnimation(OpacityProperty, opacityAnimation)

    End Sub

    ' UserControl MouseLeave Event
    Private Sub ucNotifications_MouseLeave(sender As Object, e As System.Windows.Input.MouseEventArgs)

        If isExpanded = True Then isExpanded = False

    End Sub

    ' TextBlock_MouseLeftButtonUp Event
    Private Sub TextBlock_MouseLeftButtonUp(sender As Object, e As System.Windows.Input.MouseButtonEventArgs)

    End Sub

#End Region

End Class
