Imports System.Windows.Threading
Imports System.Windows.Media.Animation

Partial Public Class ucStatusBarCC

    ' Constructor
    Public Sub New()

        ' This call is required by the InitializeComponent call.
        InitializeComponent()

    End Sub

    ' TextBlock_MouseLeftButtonUp Event
    Private Async Sub txtLog_MouseLeftButtonUp(sender As Object, e As System.Windows.Input.MouseButtonEventArgs)


    End Sub

End Class
