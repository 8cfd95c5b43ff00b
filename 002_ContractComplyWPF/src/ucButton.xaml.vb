' Wraps an inner button (btnCustom), a caption element (tbCustom) and a layout grid
' (grdLayoutRoot) behind one user control. A click on btnCustom is raised again as this control's
' own Click event. Each property below reads and writes a same-named member of one inner element,
' so the user control keeps no state of its own. Caption text and font settings go to tbCustom,
' button behaviour and the brush go to btnCustom, and most size limits go to grdLayoutRoot.
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Input
Imports System.Windows.Media
Imports System.Windows.Media.Animation

Public Class ucButton

    ''' <summary>
    ''' A plain CLR event, not a routed one, so it reaches only handlers attached to this control
    ''' and does not bubble to parent elements.
    ''' </summary>
    Event Click(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs)

    ''' <summary>
    ''' Sends Me as the sender, so listeners get the user control rather than the inner button; the
    ''' routed args are passed along unchanged.
    ''' </summary>
    Private Sub btnCustom_Click(sender As Object, e As System.Windows.RoutedEventArgs) Handles btnCustom.Click
        RaiseEvent Click(Me, e)
    End Sub

#Region "Control Properties"

    ''' <summary>
    ''' Properties in this region are declared Overloads, so they hide inherited members with the
    ''' same signature only when reached through a ucButton-typed reference. Code that holds the
    ''' control as a base type gets the user control's own value, not the inner element's.
    ''' </summary>
    Public Overloads Property Background() As Brush
        Get
            Return btnCustom.Background
        End Get
        Set(value As Brush)
            btnCustom.Background = value
        End Set
    End Property

    Public Overloads Property IsEnabled As Boolean
        Get
            Return btnCustom.IsEnabled
        End Get
        Set(value As Boolean)
            btnCustom.IsEnabled = value
        End Set

    End Property

    ''' <summary>
    ''' Only the caption element's text changes; btnCustom's own Content is left as it is.
    ''' </summary>
    Public Overloads Property Text As String
        Get
            Return tbCustom.Text
        End Get
        Set(value As String)
            tbCustom.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Height goes to btnCustom, while Width, the width limits, MinHeight and MaxHeight below all
    ''' go to grdLayoutRoot, so sizing set through these properties is split across two elements.
    ''' </summary>
    Public Overloads Property Height As Double
        Get
            Return btnCustom.Height
        End Get
        Set(value As Double)
            btnCustom.Height = value
        End Set
    End Property

    Public Overloads Property MinHeight As Double
        Get
            Return grdLayoutRoot.MinHeight
        End Get
        Set(value As Double)
            grdLayoutRoot.MinHeight = value
        End Set
    End Property

    Public Overloads Property MaxHeight As Double
        Get
            Return grdLayoutRoot.MaxHeight
        End Get
        Set(value As Double)
            grdLayoutRoot.MaxHeight = value
        End Set
    End Property

    Public Overloads Property Width As Double
        Get
            Return grdLayoutRoot.Width
        End Get
        Set(value As Double)
            grdLayoutRoot.Width = value
        End Set
    End Property

    Public Overloads Property MinWidth As Double
        Get
            Return grdLayoutRoot.MinWidth
        End Get
        Set(value As Double)
            grdLayoutRoot.MinWidth = value
        End Set
    End Property

    Public Overloads Property MaxWidth As Double
        Get
            Return grdLayoutRoot.MaxWidth
        End Get
        Set(value As Double)
            grdLayoutRoot.MaxWidth = value
        End Set
    End Property

    ''' <summary>
    ''' The property shares its name with the ClickMode type it forwards; btnCustom's ClickMode
    ''' decides whether Click fires on press, release or hover.
    ''' </summary>
    Public Overloads Property Clickmode As ClickMode
        Get
            Return btnCustom.ClickMode
        End Get
        Set(value As ClickMode)
            btnCustom.ClickMode = value
        End Set
    End Property

    Public Overloads Property Cursor As Cursor
        Get
            Return btnCustom.Cursor
        End Get
        Set(value As Cursor)
            btnCustom.Cursor = value
        End Set
    End Property

    ''' <summary>
    ''' Sets only btnCustom's DataContext; the user control's own DataContext, and that of elements
    ''' outside btnCustom, stays as it was.
    ''' </summary>
    Public Overloads Property DataContext As Object
        Get
            Return btnCustom.DataContext
        End Get
        Set(value As Object)
            btnCustom.DataContext = value
        End Set
    End Property

    Public Overloads Property FontFamily As FontFamily
        Get
            Return tbCustom.FontFamily
        End Get
        Set(value As FontFamily)
            tbCustom.FontFamily = value
        End Set
    End Property

    Public Overloads Property FontSize As Double
        Get
            Return tbCustom.FontSize
        End Get
        Set(value As Double)
            tbCustom.FontSize = value
        End Set
    End Property

    Public Overloads Property FontWeight As FontWeight
        Get
            Return tbCustom.FontWeight
        End Get
        Set(value As FontWeight)
            tbCustom.FontWeight = value
        End Set
    End Property

    Public Overloads Property TextDecorations As TextDecorationCollection
        Get
            Return tbCustom.TextDecorations
        End Get
        Set(value As TextDecorationCollection)
            tbCustom.TextDecorations = value
        End Set
    End Property

    Public Overloads Property FontStretch As FontStretch
        Get
            Return tbCustom.FontStretch
        End Get
        Set(value As FontStretch)
            tbCustom.FontStretch = value
        End Set
    End Property

    Public Overloads Property FontStyle As FontStyle
        Get
            Return tbCustom.FontStyle
        End Get
        Set(value As FontStyle)
            tbCustom.FontStyle = value
        End Set
    End Property

    Public Overloads Property IsCancel As Boolean
        Get
            Return btnCustom.IsCancel
        End Get
        Set(value As Boolean)
            btnCustom.IsCancel = value
        End Set
    End Property

    Public Overloads Property IsDefault As Boolean
        Get
            Return btnCustom.IsDefault
        End Get
        Set(value As Boolean)
            btnCustom.IsDefault = value
        End Set
    End Property

    ''' <summary>
    ''' Read-only mirrors of live button state, read from btnCustom on every get, with no setter
    ''' here.
    ''' </summary>
    Public Overloads ReadOnly Property IsDefaulted As Boolean
        Get
            Return btnCustom.IsDefaulted
        End Get
    End Property

    Public Overloads ReadOnly Property IsPressed As Boolean
        Get
            Return btnCustom.IsPressed
        End Get
    End Property

    ''' <summary>
    ''' Tag is stored on btnCustom, so a Click handler that casts sender to ucButton and reads Tag
    ''' gets this same value.
    ''' </summary>
    Public Overloads Property Tag As Object
        Get
            Return btnCustom.Tag
        End Get
        Set(value As Object)
            btnCustom.Tag = value
        End Set
    End Property

    Public Overloads Property TextEffects As TextEffectCollection
        Get
            Return tbCustom.TextEffects
        End Get
        Set(value As TextEffectCollection)
            tbCustom.TextEffects = value
        End Set
    End Property

    Public Overloads Property TextWrapping As TextWrapping
        Get
            Return tbCustom.TextWrapping
        End Get
        Set(value As TextWrapping)
            tbCustom.TextWrapping = value
        End Set
    End Property

    Public Overloads Property TextTrimming As TextTrimming
        Get
            Return tbCustom.TextTrimming
        End Get
        Set(value As TextTrimming)
            tbCustom.TextTrimming = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the members above, this is a new name and hides nothing; it sets the padding inside
    ''' tbCustom around the caption, not the button's own padding.
    ''' </summary>
    Public Property ContentPadding As Thickness
        Get
            Return tbCustom.Padding
        End Get
        Set(value As Thickness)
            tbCustom.Padding = value
        End Set
    End Property

#End Region

End Class
