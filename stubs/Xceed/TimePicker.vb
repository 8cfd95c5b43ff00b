' Stand-in for Xceed.Wpf.Toolkit.TimePicker, built on an editable ComboBox: the drop-down lists the times from
' StartTime to EndTime every TimeInterval, and picked or typed text becomes Value (clipped to Minimum/Maximum
' when ClipValueToMinMax). AllowSpin, ShowButtonSpinner, TextAlignment and the watermark are kept as set.
Public Class TimePicker
    Inherits ComboBox

    Public Event ValueChanged As RoutedPropertyChangedEventHandler(Of Object)

    Private mValue As Date?

    Public Property AllowSpin As Boolean = True
    Public Property ShowButtonSpinner As Boolean = True
    Public Property ClipValueToMinMax As Boolean
    Public Property Format As DateTimeFormat = DateTimeFormat.ShortTime
    Public Property FormatString As String
    Public Property Maximum As Date?
    Public Property Minimum As Date?
    Public Property StartTime As TimeSpan = TimeSpan.Zero
    Public Property EndTime As TimeSpan = New TimeSpan(23, 59, 0)
    Public Property TimeInterval As TimeSpan = TimeSpan.FromHours(1)
    Public Property TextAlignment As TextAlignment
    Public Property Watermark As Object
    Public Property WatermarkTemplate As DataTemplate

    Public Sub New()
        IsEditable = True
    End Sub

    Public Property IsOpen As Boolean
        Get
            Return IsDropDownOpen
        End Get
        Set(value As Boolean)
            IsDropDownOpen = value
        End Set
    End Property

    ''' <summary>
    ''' Value is a plain property and ValueChanged a plain event here, whereas the toolkit uses a
    ''' dependency property and a bubbling routed event, so Value cannot be the target of a binding
    ''' and ValueChanged does not reach handlers on parent elements.
    ''' </summary>
    Public Property Value As Date?
        Get
            Return mValue
        End Get
        Set(value As Date?)
            If ClipValueToMinMax AndAlso value.HasValue Then
                If Minimum.HasValue AndAlso value.Value < Minimum.Value Then value = Minimum
                If Maximum.HasValue AndAlso value.Value > Maximum.Value Then value = Maximum
            End If
            If Nullable.Equals(mValue, value) Then Exit Property
            Dim objOldValue As Date? = mValue
            mValue = value
            Text = If(value.HasValue, value.Value.ToString(fn_Format()), String.Empty)
            RaiseEvent ValueChanged(Me, New RoutedPropertyChangedEventArgs(Of Object)(objOldValue, value))
        End Set
    End Property

    Private Function fn_Format() As String
        Select Case Format
            Case DateTimeFormat.Custom
                Return FormatString
            Case DateTimeFormat.LongTime
                Return "T"
            Case Else
                Return "t"
        End Select
    End Function

    Private Sub sb_TextToValue(pstrText As String)
        Dim dtValue As Date
        If String.IsNullOrWhiteSpace(pstrText) Then
            Value = Nothing
        ElseIf Date.TryParse(pstrText, dtValue) Then
            Value = dtValue
        End If
    End Sub

    Protected Overrides Sub OnDropDownOpened(e As EventArgs)
        Dim strText As String = Text
        Dim tsTime As TimeSpan = StartTime
        Items.Clear()
        Do While tsTime <= EndTime AndAlso TimeInterval > TimeSpan.Zero
            Items.Add(Date.Today.Add(tsTime).ToString(fn_Format()))
            tsTime = tsTime.Add(TimeInterval)
        Loop
        Text = strText
        MyBase.OnDropDownOpened(e)
    End Sub

    Protected Overrides Sub OnSelectionChanged(e As SelectionChangedEventArgs)
        MyBase.OnSelectionChanged(e)
        If SelectedItem IsNot Nothing Then sb_TextToValue(SelectedItem.ToString())
    End Sub

    Protected Overrides Sub OnLostKeyboardFocus(e As Input.KeyboardFocusChangedEventArgs)
        MyBase.OnLostKeyboardFocus(e)
        sb_TextToValue(Text)
    End Sub

End Class
