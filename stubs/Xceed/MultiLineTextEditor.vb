' Stand-in for Xceed.Wpf.Toolkit.MultiLineTextEditor, built on a ToggleButton that shows Content and opens a
' Popup holding a multi-line TextBox with the Text.
Public Class MultiLineTextEditor
    Inherits Primitives.ToggleButton

    Private ReadOnly txtEditor As New TextBox With {.AcceptsReturn = True, .TextWrapping = TextWrapping.Wrap, .VerticalScrollBarVisibility = ScrollBarVisibility.Auto}
    Private ReadOnly ppEditor As New Primitives.Popup With {.Child = txtEditor, .StaysOpen = False, .Width = 300, .Height = 150}

    Public Sub New()
        ppEditor.PlacementTarget = Me
        ppEditor.SetBinding(Primitives.Popup.IsOpenProperty, New Data.Binding("IsChecked") With {.Source = Me, .Mode = Data.BindingMode.TwoWay})
    End Sub

    Public Property IsOpen As Boolean
        Get
            Return ppEditor.IsOpen
        End Get
        Set(value As Boolean)
            ppEditor.IsOpen = value
        End Set
    End Property

    ''' <summary>
    ''' Text is a plain property here, not a dependency property as in the Xceed toolkit, so XAML
    ''' cannot bind it and edits in the popup raise no change notification.
    ''' </summary>
    Public Property Text As String
        Get
            Return txtEditor.Text
        End Get
        Set(value As String)
            txtEditor.Text = value
        End Set
    End Property

    Public Property TextAlignment As TextAlignment
        Get
            Return txtEditor.TextAlignment
        End Get
        Set(value As TextAlignment)
            txtEditor.TextAlignment = value
        End Set
    End Property

    Public Property TextWrapping As TextWrapping
        Get
            Return txtEditor.TextWrapping
        End Get
        Set(value As TextWrapping)
            txtEditor.TextWrapping = value
        End Set
    End Property

    Public Property IsSpellCheckEnabled As Boolean
        Get
            Return txtEditor.SpellCheck.IsEnabled
        End Get
        Set(value As Boolean)
            txtEditor.SpellCheck.IsEnabled = value
        End Set
    End Property

    Public Property DropDownHeight As Double
        Get
            Return ppEditor.Height
        End Get
        Set(value As Double)
            ppEditor.Height = value
        End Set
    End Property

    Public Property DropDownWidth As Double
        Get
            Return ppEditor.Width
        End Get
        Set(value As Double)
            ppEditor.Width = value
        End Set
    End Property

End Class
