' Shows a tooltip on a given element for a set number of seconds, then closes and detaches it. The
' constructor attaches and opens the tooltip and starts a timer, whose Elapsed handler undoes both
' on the UI thread.
Imports System.Windows
Imports System.Windows.Controls


Public Class ucTimedTooltip
    Private WithEvents objTimer As New Timers.Timer
    Private mTooltip As ToolTip

    Public Sub New(sender As Object, pTooltip As ToolTip, pVisibleSeconds As Integer)
        InitializeComponent()
        ' Tag keeps the element so the tooltip can be detached from it later.
        Me.Tag = sender
        mTooltip = pTooltip

        ToolTipService.SetToolTip(sender, mTooltip)

        ' E.g. 5 seconds gives 5000 ms; Timers.Timer rejects intervals of zero or less.
        objTimer.Interval = TimeSpan.FromSeconds(pVisibleSeconds).TotalMilliseconds
        objTimer.Start()
        mTooltip.IsOpen = True

    End Sub

    Private Sub objTimer_Elapsed(sender As Object, e As Timers.ElapsedEventArgs) Handles objTimer.Elapsed
        ' Elapsed fires on a thread-pool thread, so the WPF objects are touched only through the
        ' Dispatcher.
        Dispatcher.BeginInvoke(Sub()
                                   Try
                                       mTooltip.IsOpen = False
                                       objTimer.Stop()
                                       objTimer.Enabled = False
                                       ToolTipService.SetToolTip(Me.Tag, Nothing)
                                   Catch ex As Exception
                                       CustomMessageBox.Show(ex.Message, "Error", MessageBoxButton.OK)
                                   End Try
                               End Sub)
    End Sub

End Class
