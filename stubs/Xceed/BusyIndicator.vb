' Stand-in for Xceed.Wpf.Toolkit.BusyIndicator, built on a plain ContentControl: while IsBusy is True the
' content is disabled and shows the wait cursor.
Public Class BusyIndicator
    Inherits ContentControl

    Private mboolIsBusy As Boolean

    Public Property IsBusy As Boolean
        Get
            Return mboolIsBusy
        End Get
        Set(value As Boolean)
            mboolIsBusy = value
            IsEnabled = Not value
            Cursor = If(value, Input.Cursors.Wait, Nothing)
        End Set
    End Property

End Class
