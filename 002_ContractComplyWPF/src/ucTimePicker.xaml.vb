' Wraps the Xceed tpCustom time picker inside the brdMain border, forwarding most properties
' straight to it and adding a string Value, a validity flag and size properties applied to
' grdLayoutRoot. The border's style follows state: Valid picks brdNormal or brdMandatory, GotFocus
' switches to brdFocus only while Valid is True, and LostFocus returns to brdNormal. Value changes
' in the inner picker are re-raised as this control's own ValueChanged event.
Imports System.Windows
Imports System.Windows.Controls

Public Class ucTimePicker
#Region "Events"
    ''' <summary>
    ''' Carries the inner picker's event args unchanged, with this control as sender.
    ''' </summary>
    Public Event ValueChanged(sender As Object, e As System.Windows.RoutedPropertyChangedEventArgs(Of Object))
    Private Sub ucTimePicker_Loaded(sender As Object, e As System.Windows.RoutedEventArgs)


    End Sub

    Private Sub ucTimePicker_GotFocus(sender As Object, e As System.Windows.RoutedEventArgs) Handles Me.GotFocus
        ' blnIsValid starts False, so a picker whose Valid was never set to True gets no focus
        ' style. FindResource throws if the key is not found in the resource tree.
        If Valid Then
            brdMain.Style = FindResource("brdFocus")
        End If
    End Sub

    Private Sub ucTimePicker_LostFocus(sender As Object, e As System.Windows.RoutedEventArgs) Handles Me.LostFocus
        ' Unconditional, so an invalid picker loses its brdMandatory look after focus leaves until
        ' Valid is assigned again.
        brdMain.Style = FindResource("brdNormal")
    End Sub
#End Region


#Region "Properties"


#Region "Custom Properties"
    ''' <summary>
    ''' Backing field for Valid; False until the property is set.
    ''' </summary>
    Private blnIsValid As Boolean

#End Region

    ''' <summary>
    ''' Text form of the picker's time; an empty string means no time is chosen.
    ''' </summary>
    Property Value() As String
        Get
            If tpCustom.Value Is Nothing Then
                Return String.Empty
            Else
                ' ToShortTimeString follows the current culture and drops the date, e.g. 14:30
                ' gives "2:30 PM" under en-US and "14:30" under de-DE.
                Return tpCustom.Value.Value.ToShortTimeString()
            End If
        End Get
        Set(ByVal value As String)
            ' In VB, = treats Nothing as equal to String.Empty, so both a null and an empty string
            ' clear the picker.
            If value = String.Empty Then
                tpCustom.Value = Nothing
            Else
                ' CDate parses with the current culture and throws InvalidCastException for text
                ' it cannot read; a date-only string yields midnight.
                tpCustom.Value = CDate(value)
            End If
        End Set
    End Property
    ''' <summary>
    ''' This and the following properties through WatermarkTemplate keep no state here and read and
    ''' write tpCustom directly.
    ''' </summary>
    Property AllowSpin() As Boolean
        Get
            Return tpCustom.AllowSpin
        End Get
        Set(ByVal value As Boolean)
            tpCustom.AllowSpin = value
        End Set
    End Property
    Property ClipValueToMinMax() As Boolean
        Get
            Return tpCustom.ClipValueToMinMax
        End Get
        Set(ByVal value As Boolean)
            tpCustom.ClipValueToMinMax = value
        End Set
    End Property
    Property EndTime() As TimeSpan
        Get
            Return tpCustom.EndTime
        End Get
        Set(ByVal value As TimeSpan)
            tpCustom.EndTime = value
        End Set
    End Property
    Property Format() As Xceed.Wpf.Toolkit.DateTimeFormat
        Get
            Return tpCustom.Format
        End Get
        Set(ByVal value As Xceed.Wpf.Toolkit.DateTimeFormat)
            tpCustom.Format = value
        End Set
    End Property
    Property FormatString() As String
        Get
            Return tpCustom.FormatString
        End Get
        Set(ByVal value As String)
            tpCustom.FormatString = value
        End Set
    End Property
    Property IsOpen() As Boolean
        Get
            Return tpCustom.IsOpen
        End Get
        Set(ByVal value As Boolean)
            tpCustom.IsOpen = value
        End Set
    End Property
    Property Maximum() As Date?
        Get
            Return tpCustom.Maximum
        End Get
        Set(ByVal value As Date?)
            tpCustom.Maximum = value
        End Set
    End Property
    Property Minimum() As Date?
        Get
            Return tpCustom.Minimum
        End Get
        Set(ByVal value As Date?)
            tpCustom.Minimum = value
        End Set
    End Property
    Property ShowButtonSpinner() As Boolean
        Get
            Return tpCustom.ShowButtonSpinner
        End Get
        Set(ByVal value As Boolean)
            tpCustom.ShowButtonSpinner = value
        End Set
    End Property
    Property StartTime() As TimeSpan
        Get
            Return tpCustom.StartTime
        End Get
        Set(ByVal value As TimeSpan)
            tpCustom.StartTime = value
        End Set
    End Property
    Property TextAlignment() As TextAlignment
        Get
            Return tpCustom.TextAlignment
        End Get
        Set(ByVal value As TextAlignment)
            tpCustom.TextAlignment = value
        End Set
    End Property
    Property TimeInterval() As TimeSpan
        Get
            Return tpCustom.TimeInterval
        End Get
        Set(ByVal value As TimeSpan)
            tpCustom.TimeInterval = value
        End Set
    End Property
    Property Watermark() As Object
        Get
            Return tpCustom.Watermark
        End Get
        Set(ByVal value As Object)
            tpCustom.Watermark = value
        End Set
    End Property
    Property WatermarkTemplate() As DataTemplate
        Get
            Return tpCustom.WatermarkTemplate
        End Get
        Set(ByVal value As DataTemplate)
            tpCustom.WatermarkTemplate = value
        End Set
    End Property
    ''' <summary>
    ''' Only the inner picker is enabled or disabled. Declared without Shadows it still hides the
    ''' base IsEnabled, so code holding a base-type reference reaches the outer control's flag
    ''' instead.
    ''' </summary>
    Property IsEnabled() As Boolean
        Get
            Return tpCustom.IsEnabled
        End Get
        Set(ByVal value As Boolean)
            tpCustom.IsEnabled = value
            If tpCustom.IsEnabled Then
                brdMain.Style = FindResource("brdNormal")
            Else
                brdMain.Style = FindResource("brdNormal")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Shadows: these size properties go to grdLayoutRoot, not the control itself, and only calls
    ''' through a ucTimePicker reference reach them; a FrameworkElement reference sets the base size
    ''' instead.
    ''' </summary>
    Public Shadows Property Height() As Double
        Get
            Return grdLayoutRoot.Height
        End Get
        Set(ByVal value As Double)
            grdLayoutRoot.Height = value
        End Set
    End Property
    Public Shadows Property MinHeight() As Double
        Get
            Return grdLayoutRoot.MinHeight
        End Get
        Set(ByVal value As Double)
            grdLayoutRoot.MinHeight = value
        End Set
    End Property
    Public Shadows Property MaxHeight() As Double
        Get
            Return grdLayoutRoot.MaxHeight
        End Get
        Set(ByVal value As Double)
            grdLayoutRoot.MaxHeight = value
        End Set
    End Property

    Public Shadows Property Width() As Double
        Get
            Return grdLayoutRoot.Width
        End Get
        Set(ByVal value As Double)
            grdLayoutRoot.Width = value
        End Set
    End Property
    Public Shadows Property MinWidth() As Double
        Get
            Return grdLayoutRoot.MinWidth
        End Get
        Set(ByVal value As Double)
            grdLayoutRoot.MinWidth = value
        End Set
    End Property
    Public Shadows Property MaxWidth() As Double
        Get
            Return grdLayoutRoot.MaxWidth
        End Get
        Set(ByVal value As Double)
            grdLayoutRoot.MaxWidth = value
        End Set
    End Property

    ''' <summary>
    ''' The setter swaps the border style at once, e.g. Valid = False shows brdMandatory even while
    ''' the picker has focus.
    ''' </summary>
    Public Property Valid() As Boolean
        Get
            Return blnIsValid
        End Get
        Set(ByVal value As Boolean)
            blnIsValid = value
            If blnIsValid Then
                brdMain.Style = FindResource("brdNormal")
            Else
                brdMain.Style = FindResource("brdMandatory")
            End If
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Re-raised so callers can subscribe to this control rather than to the inner picker.
    ''' </summary>
    Private Sub tpCustom_ValueChanged(sender As Object, e As System.Windows.RoutedPropertyChangedEventArgs(Of Object)) Handles tpCustom.ValueChanged
        RaiseEvent ValueChanged(Me, e)
    End Sub

    ''' <summary>
    ''' Marking the key handled in the tunnelling preview phase keeps it from reaching the picker's
    ''' text box, so the character is never typed.
    ''' </summary>
    Protected Overrides Sub OnPreviewKeyDown(e As System.Windows.Input.KeyEventArgs)
        If e.Key = Windows.Input.Key.Oem1 Then
            e.Handled = True    'if it is semicolon, ignore it
        End If
    End Sub

End Class
