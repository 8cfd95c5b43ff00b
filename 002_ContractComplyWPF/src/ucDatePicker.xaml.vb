' Wraps a WPF DatePicker (dpCustom) inside a styled border (brdMain) and a layout grid, with a
' separate tooltip popup (atAdvancedTooltip). Most properties pass straight through to the inner
' picker, and the size properties go to the grid, so callers configure the picker without reaching
' into the control. Valid and the focus handlers share the border: an invalid state shows the
' mandatory style, and the focus style is applied only while the control is valid. The picker's
' date selection changes are re-raised as this control's own SelectedDateChanged, with the control
' as sender.
Imports System.Windows

Partial Public Class ucDatePicker
    Event SelectedDateChanged(ByVal sender As Object, ByVal e As System.Windows.Controls.SelectionChangedEventArgs)
    ''' <summary>
    ''' Starts False, so until Valid is assigned the focus handlers never apply the focus or normal
    ''' border styles.
    ''' </summary>
    Private blnIsValid As Boolean

    Private Sub ucDatePicker_Loaded(sender As Object, e As RoutedEventArgs)

    End Sub

#Region "Properties"
    ''' <summary>
    ''' The text lives in the custom tooltip popup rather than a standard ToolTip. A non-empty text
    ''' is what lets GotFocus open the popup.
    ''' </summary>
    Public Property ToolTip As String
        Get
            Return atAdvancedTooltip.Text
        End Get
        Set(value As String)
            atAdvancedTooltip.Text = value
        End Set
    End Property

    Public Property ttPlacement As System.Windows.Controls.Primitives.PlacementMode
        Get

        End Get
        Set(value As System.Windows.Controls.Primitives.PlacementMode)
            atAdvancedTooltip.Placement = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the inner picker's own collection, so dates added here are blocked directly in its
    ''' calendar.
    ''' </summary>
    Public ReadOnly Property BlackoutDates As System.Windows.Controls.CalendarBlackoutDatesCollection
        Get
            Return dpCustom.BlackoutDates
        End Get
    End Property

    Public Property CalendarStyle As System.Windows.Style
        Get
            Return dpCustom.CalendarStyle
        End Get
        Set(ByVal value As System.Windows.Style)
            dpCustom.CalendarStyle = value
        End Set
    End Property

    Public Property Cursor As System.Windows.Input.Cursor
        Get
            Return dpCustom.Cursor
        End Get
        Set(ByVal value As System.Windows.Input.Cursor)
            dpCustom.Cursor = value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes the inner picker's DataContext, so bindings inside the picker follow
    ''' whatever object is assigned through this property.
    ''' </summary>
    Public Property DataContext As Object
        Get
            Return dpCustom.DataContext
        End Get
        Set(ByVal value As Object)
            dpCustom.DataContext = value
        End Set
    End Property

    Public Property DisplayDate As Date
        Get
            Return dpCustom.DisplayDate
        End Get
        Set(ByVal value As Date)
            dpCustom.DisplayDate = value
        End Set
    End Property

    Public Property DisplayDateEnd As System.Nullable(Of System.DateTime)
        Get
            Return dpCustom.DisplayDateEnd
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTime))
            dpCustom.DisplayDateEnd = value
        End Set
    End Property

    Public Property DisplayDateStart As System.Nullable(Of System.DateTime)
        Get
            Return dpCustom.DisplayDateStart
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTime))
            dpCustom.DisplayDateStart = value
        End Set
    End Property

    Public Property FirstDayOfWeek As System.DayOfWeek
        Get
            Return dpCustom.FirstDayOfWeek
        End Get
        Set(ByVal value As System.DayOfWeek)
            dpCustom.FirstDayOfWeek = value
        End Set
    End Property

    Public Property IsDropDownOpen As Boolean
        Get
            Return dpCustom.IsDropDownOpen
        End Get
        Set(ByVal value As Boolean)
            dpCustom.IsDropDownOpen = value
        End Set
    End Property

    Public Property IsEnabled As Boolean
        Get
            Return dpCustom.IsEnabled
        End Get
        Set(ByVal value As Boolean)
            dpCustom.IsEnabled = value
            If dpCustom.IsEnabled Then
                brdMain.Style = FindResource("brdNormal")
            Else
                brdMain.Style = FindResource("brdNormal")
            End If
        End Set
    End Property

    Public ReadOnly Property IsFocused As Boolean
        Get
            Return dpCustom.IsFocused
        End Get
    End Property

    Public Property IsTabStop As Boolean
        Get
            Return dpCustom.IsTabStop
        End Get
        Set(ByVal value As Boolean)
            dpCustom.IsTabStop = value
        End Set
    End Property

    Public Property IsTodayHighlighted As Boolean
        Get
            Return dpCustom.IsTodayHighlighted
        End Get
        Set(ByVal value As Boolean)
            dpCustom.IsTodayHighlighted = value
        End Set
    End Property

    ''' <summary>
    ''' Setting this changes the inner picker's date, which fires its SelectedDateChanged, and
    ''' dpCustom_SelectedDateChanged then re-raises that event from this control.
    ''' </summary>
    Public Property SelectedDate As System.Nullable(Of System.DateTime)
        Get
            Return dpCustom.SelectedDate
        End Get
        Set(ByVal value As System.Nullable(Of System.DateTime))
            dpCustom.SelectedDate = value
        End Set
    End Property

    Public Property SelectedDateFormat As System.Windows.Controls.DatePickerFormat
        Get
            Return dpCustom.SelectedDateFormat
        End Get
        Set(ByVal value As System.Windows.Controls.DatePickerFormat)
            dpCustom.SelectedDateFormat = value
        End Set
    End Property

    Public Property Foreground As System.Windows.Media.Brush
        Get
            Return dpCustom.Foreground
        End Get
        Set(ByVal value As System.Windows.Media.Brush)
            dpCustom.Foreground = value
        End Set
    End Property

    Public Property Text As String
        Get
            Return dpCustom.Text
        End Get
        Set(ByVal value As String)
            dpCustom.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The size properties target grdLayoutRoot rather than the user control itself, so the grid's
    ''' limits decide how much room the picker and border get.
    ''' </summary>
    Public Property Height As Double
        Get
            Return grdLayoutRoot.Height
        End Get
        Set(ByVal value As Double)
            grdLayoutRoot.Height = value
        End Set
    End Property

    Public Property MinHeight As Double
        Get
            Return grdLayoutRoot.MinHeight
        End Get
        Set(ByVal value As Double)
            grdLayoutRoot.MinHeight = value
        End Set
    End Property

    Public Property MaxHeight As Double
        Get
            Return grdLayoutRoot.MaxHeight
        End Get
        Set(ByVal value As Double)
            grdLayoutRoot.MaxHeight = value
        End Set
    End Property

    Public Property Width As Double
        Get
            Return grdLayoutRoot.Width
        End Get
        Set(ByVal value As Double)
            grdLayoutRoot.Width = value
        End Set
    End Property

    Public Property MinWidth As Double
        Get
            Return grdLayoutRoot.MinWidth
        End Get
        Set(ByVal value As Double)
            grdLayoutRoot.MinWidth = value
        End Set
    End Property

    Public Property MaxWidth As Double
        Get
            Return grdLayoutRoot.MaxWidth
        End Get
        Set(ByVal value As Double)
            grdLayoutRoot.MaxWidth = value
        End Set
    End Property

    ''' <summary>
    ''' Switches the border between the normal and mandatory styles. The focus handlers check this
    ''' flag so that focus never hides the mandatory style of an invalid date.
    ''' </summary>
    Public Property Valid As Boolean
        Get
            Return blnIsValid
        End Get
        Set(value As Boolean)
            blnIsValid = value
            If blnIsValid Then
                brdMain.Style = FindResource("brdNormal")
            Else
                brdMain.Style = FindResource("brdMandatory")
            End If
        End Set
    End Property
#End Region

#Region "Event Handlers"

    ''' <summary>
    ''' The focus style replaces the border only when the control is valid. The tooltip popup opens
    ''' on focus only if it has text, and CalendarClosed later closes it.
    ''' </summary>
    Private Sub dpCustom_GotFocus(sender As Object, e As RoutedEventArgs) Handles dpCustom.GotFocus
        If Valid Then brdMain.Style = FindResource("brdFocus")
        If atAdvancedTooltip.Text.Length > 0 Then atAdvancedTooltip.IsOpen = True
    End Sub

    ''' <summary>
    ''' Restores the normal border only when valid, leaving the mandatory style in place for an
    ''' invalid control.
    ''' </summary>
    Private Sub dpCustom_LostFocus(sender As Object, e As RoutedEventArgs) Handles dpCustom.LostFocus
        If Valid Then brdMain.Style = FindResource("brdNormal")
    End Sub

    ''' <summary>
    ''' Closes the tooltip opened in GotFocus once the calendar drop-down is dismissed, using the
    ''' same non-empty text check.
    ''' </summary>
    Private Sub dpCustom_CalendarClosed(sender As Object, e As RoutedEventArgs) Handles dpCustom.CalendarClosed
        If atAdvancedTooltip.Text.Length > 0 Then atAdvancedTooltip.IsOpen = False
    End Sub

    ''' <summary>
    ''' Space opens the calendar when it is closed and closes it when it is open. The key event is
    ''' not marked handled, so the picker still receives the key after the toggle.
    ''' </summary>
    Private Sub dpCustom_PreviewKeyDown(sender As Object, e As Input.KeyEventArgs) Handles dpCustom.PreviewKeyDown
        If e.Key = Input.Key.Space Then
            If dpCustom.IsDropDownOpen = True Then
                dpCustom.IsDropDownOpen = False
            Else
                dpCustom.IsDropDownOpen = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Passes the picker's event arguments through unchanged but reports this control as the
    ''' sender, so subscribers see the wrapper rather than dpCustom.
    ''' </summary>
    Private Sub dpCustom_SelectedDateChanged(sender As Object, e As System.Windows.Controls.SelectionChangedEventArgs) Handles dpCustom.SelectedDateChanged
        RaiseEvent SelectedDateChanged(Me, e)
    End Sub

#End Region

End Class
