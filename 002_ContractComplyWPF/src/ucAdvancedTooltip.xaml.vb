' Wraps a popup that holds a text block, so host code can set it up through plain properties. Each
' setter stores the value in its backing field and then copies it onto ppAdvancedTooltip, so
' changes take effect at once. Each getter returns the stored field rather than reading the popup
' back. Text is the exception: it reads and writes the text block directly and also anchors the
' popup to the nearest enclosing Grid.
Imports System.Windows.Controls

Public Class ucAdvancedTooltip

    Dim mboolStaysOpen As Boolean
    Dim mboolAllowsTransparency As Boolean
    Dim mboolIsOpen As Boolean
    Dim mPlacement As Primitives.PlacementMode
    Dim mPopupAnimation As Primitives.PopupAnimation

    ' Constructor
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ' Properties
    Public Property StaysOpen() As Boolean

        Get
            Return mboolStaysOpen
        End Get

        Set(value As Boolean)
            mboolStaysOpen = value
            ppAdvancedTooltip.StaysOpen = mboolStaysOpen
        End Set

    End Property

    Public Property AllowsTransparency() As Boolean

        Get
            Return mboolAllowsTransparency
        End Get

        Set(value As Boolean)
            mboolAllowsTransparency = value
            ppAdvancedTooltip.AllowsTransparency = mboolAllowsTransparency
        End Set

    End Property

    Public Property IsOpen() As Boolean

        Get
            ' Returns the last value assigned through this property, so it does not reflect the
            ' popup opening or closing on its own.
            Return mboolIsOpen
        End Get

        Set(value As Boolean)
            mboolIsOpen = value
            ppAdvancedTooltip.IsOpen = mboolIsOpen
        End Set

    End Property

    Public Property Placement() As Primitives.PlacementMode

        Get
            Return mPlacement
        End Get

        Set(value As Primitives.PlacementMode)
            mPlacement = value
            ppAdvancedTooltip.Placement = mPlacement
        End Set

    End Property

    Public Property PopupAnimation() As Primitives.PopupAnimation

        Get
            Return mPopupAnimation
        End Get

        Set(value As Primitives.PopupAnimation)
            mPopupAnimation = value
            ppAdvancedTooltip.PopupAnimation = mPopupAnimation
        End Set

    End Property

    Public Property Text() As String

        Get
            ' Yields the trimmed text as stored, so assigning "  Due  " reads back as "Due".
            Return txtAdvancedTooltip.Text
        End Get

        Set(value As String)

            ' Set Specific Properties
            Dim parent As Grid = CCSharedLibrary.FindParent(Of Grid)(Me)
            ' The placement target is refreshed on every text assignment, so the popup follows
            ' whichever Grid contains the control at that moment. A Nothing value then fails at
            ' Trim below, after the target has already been changed.
            ppAdvancedTooltip.PlacementTarget = parent

            ' Set Text
            txtAdvancedTooltip.Text = value.Trim()

        End Set

    End Property

End Class
