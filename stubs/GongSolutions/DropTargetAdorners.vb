' Stand-in for GongSolutions.Wpf.DragDrop.DropTargetAdorners and DropTargetHighlightAdorner (gong-wpf-dragdrop):
' Highlight names the adorner that outlines the item under the pointer.
Imports System.Windows
Imports System.Windows.Documents
Imports System.Windows.Media

Public Class DropTargetAdorners
    Public Shared ReadOnly Property Highlight As Type
        Get
            Return GetType(DropTargetHighlightAdorner)
        End Get
    End Property
End Class

Public Class DropTargetHighlightAdorner
    Inherits Adorner

    Public Sub New(adornedElement As UIElement)
        MyBase.New(adornedElement)
        IsHitTestVisible = False
    End Sub

    Protected Overrides Sub OnRender(drawingContext As DrawingContext)
        drawingContext.DrawRectangle(Nothing, New Pen(SystemColors.HighlightBrush, 2), New Rect(AdornedElement.RenderSize))
    End Sub
End Class
