' A WPF user control that wraps a RichTextBox named rtbCustom inside a Border named brdMain, and
' forwards most RichTextBox members to it so callers can treat the control like the inner editor.
' The border's look comes from three named Style resources: brdNormal, brdFocus and brdMandatory.
' Which one is applied depends on the Valid flag and on focus events. Because blnIsValid starts as
' False, the focus highlight is never applied until a caller sets Valid to True. Every style
' switch uses FindResource, so each key must be reachable from this control, or WPF throws
' ResourceNotFoundException.
Option Explicit On
Option Strict On

Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Documents
Imports System.Windows.Controls.Primitives

Public Class ucRichTextBox

    ''' <summary>
    ''' Backing value for Valid. Only the Valid setter changes it, and only GotFocus reads it
    ''' besides the getter.
    ''' </summary>
    Private blnIsValid As Boolean

    ''' <summary>
    ''' Applies the focus style only while Valid is True. For example, if Valid was set to False,
    ''' the border stays brdMandatory when the control gains focus, because nothing here replaces
    ''' it.
    ''' </summary>
    Private Sub ucRichTextBox_GotFocus(sender As Object, e As RoutedEventArgs) Handles Me.GotFocus
        If Valid Then
            brdMain.Style = CType(Me.FindResource("brdFocus"), Style)
        End If
    End Sub
    Private Sub ucRichTextBox_Loaded(ByVal sender As Object, ByVal e As RoutedEventArgs)
    End Sub
    ''' <summary>
    ''' Sets brdNormal whatever the Valid state is. After focus leaves, the border shows brdNormal
    ''' even if Valid had set brdMandatory, until Valid is assigned again.
    ''' </summary>
    Private Sub ucRichTextBox_LostFocus(sender As Object, e As RoutedEventArgs) Handles Me.LostFocus
        brdMain.Style = CType(Me.FindResource("brdNormal"), Style)
    End Sub

#Region "Pass through properties"
    ''' <summary>
    ''' Each member in this region reads or writes the matching member of rtbCustom and keeps no
    ''' state of its own. The exceptions are IsEnabled and Valid, which also restyle brdMain.
    ''' </summary>
    Public Property AcceptsReturn() As Boolean
        Get
            Return rtbCustom.AcceptsReturn
        End Get
        Set(ByVal value As Boolean)
            rtbCustom.AcceptsReturn = value
        End Set
    End Property
    Public Property AcceptsTab() As Boolean
        Get
            Return rtbCustom.AcceptsTab
        End Get
        Set(ByVal value As Boolean)
            rtbCustom.AcceptsTab = value
        End Set
    End Property
    Public Sub AppendText(ByVal textData As String)
        rtbCustom.AppendText(textData)
    End Sub
    Public Property AutoWordSelection() As Boolean
        Get
            Return rtbCustom.AutoWordSelection
        End Get
        Set(ByVal value As Boolean)
            rtbCustom.AutoWordSelection = value
        End Set
    End Property
    Public ReadOnly Property CanRedo() As Boolean
        Get
            Return rtbCustom.CanRedo
        End Get
    End Property
    Public ReadOnly Property CanUndo() As Boolean
        Get
            Return rtbCustom.CanUndo
        End Get
    End Property
    Public Property CaretBrush() As System.Windows.Media.Brush
        Get
            Return rtbCustom.CaretBrush
        End Get
        Set(ByVal value As System.Windows.Media.Brush)
            rtbCustom.CaretBrush = value
        End Set
    End Property
    ''' <summary>
    ''' The assigned TextPointer must come from rtbCustom's own document; WPF rejects a position
    ''' from another document.
    ''' </summary>
    Public Property CaretPosition() As System.Windows.Documents.TextPointer
        Get
            Return rtbCustom.CaretPosition
        End Get
        Set(ByVal value As System.Windows.Documents.TextPointer)
            rtbCustom.CaretPosition = value
        End Set
    End Property
    Public Sub Copy()
        rtbCustom.Copy()
    End Sub
    Public Sub Cut()
        rtbCustom.Cut()
    End Sub
    ''' <summary>
    ''' Declared Shadows, so it only applies when the control is reached through a ucRichTextBox
    ''' reference. It gets and sets the inner editor's DataContext, not the user control's own. Code
    ''' that holds this control as a FrameworkElement gets the base DataContext instead.
    ''' </summary>
    Public Shadows Property DataContext() As Object
        Get
            Return rtbCustom.DataContext
        End Get
        Set(ByVal value As Object)
            rtbCustom.DataContext = value
        End Set
    End Property
    ''' <summary>
    ''' Replacing the FlowDocument swaps all content seen by Selection, CaretPosition and the
    ''' spelling methods below.
    ''' </summary>
    Public Property Document() As System.Windows.Documents.FlowDocument
        Get
            Return rtbCustom.Document
        End Get
        Set(ByVal value As System.Windows.Documents.FlowDocument)
            rtbCustom.Document = value
        End Set
    End Property
    Public ReadOnly Property ExtentHeight() As Double
        Get
            Return rtbCustom.ExtentHeight
        End Get
    End Property
    Public ReadOnly Property ExtentWidth() As Double
        Get
            Return rtbCustom.ExtentWidth
        End Get
    End Property
    ''' <summary>
    ''' Returns Nothing when no spelling error lies in the given direction, so callers looping over
    ''' errors should stop on Nothing.
    ''' </summary>
    Public Function GetNextSpellingErrorPosition(ByVal position As System.Windows.Documents.TextPointer, ByVal direction As System.Windows.Documents.LogicalDirection) As System.Windows.Documents.TextPointer
        Return rtbCustom.GetNextSpellingErrorPosition(position, direction)
    End Function
    Public Function GetPositionFromPoint(ByVal point As System.Windows.Point, ByVal snapToText As Boolean) As System.Windows.Documents.TextPointer
        Return rtbCustom.GetPositionFromPoint(point, snapToText)
    End Function
    ''' <summary>
    ''' Returns Nothing if the position is not inside a misspelled word. SpellCheck must be enabled
    ''' on the inner editor for any errors to be reported.
    ''' </summary>
    Public Function GetSpellingError(ByVal position As System.Windows.Documents.TextPointer) As SpellingError
        Return rtbCustom.GetSpellingError(position)
    End Function
    Public Function GetSpellingErrorRange(ByVal position As System.Windows.Documents.TextPointer) As System.Windows.Documents.TextRange
        Return rtbCustom.GetSpellingErrorRange(position)
    End Function
    ''' <summary>
    ''' Overloads hides the inherited IsEnabled only for calls made through this type. Setting it
    ''' enables or disables just the inner editor, while the user control itself keeps its own
    ''' IsEnabled value.
    ''' </summary>
    Public Overloads Property IsEnabled() As Boolean
        Get
            Return rtbCustom.IsEnabled
        End Get
        Set(ByVal value As Boolean)
            rtbCustom.IsEnabled = value
            ' Resets the border to brdNormal on every enable or disable, which replaces any
            ' brdMandatory or brdFocus style then shown.
            brdMain.Style = CType(Me.FindResource("brdNormal"), Style)
        End Set
    End Property
    Public Property IsDocumentEnabled() As Boolean
        Get
            Return rtbCustom.IsDocumentEnabled
        End Get
        Set(ByVal value As Boolean)
            rtbCustom.IsDocumentEnabled = value
        End Set
    End Property
    Public Property IsInactiveSelectionHighlightEnabled() As Boolean
        Get
            Return rtbCustom.IsInactiveSelectionHighlightEnabled
        End Get
        Set(ByVal value As Boolean)
            rtbCustom.IsInactiveSelectionHighlightEnabled = value
        End Set
    End Property
    Public Property IsReadOnly() As Boolean
        Get
            Return rtbCustom.IsReadOnly
        End Get
        Set(ByVal value As Boolean)
            rtbCustom.IsReadOnly = value
        End Set
    End Property
    Public Property IsReadOnlyCaretVisible() As Boolean
        Get
            Return rtbCustom.IsReadOnlyCaretVisible
        End Get
        Set(ByVal value As Boolean)
            rtbCustom.IsReadOnlyCaretVisible = value
        End Set
    End Property
    Public ReadOnly Property IsSelectionActive() As Boolean
        Get
            Return rtbCustom.IsSelectionActive
        End Get
    End Property
    Public Property IsUndoEnabled() As Boolean
        Get
            Return rtbCustom.IsUndoEnabled
        End Get
        Set(ByVal value As Boolean)
            rtbCustom.IsUndoEnabled = value
        End Set
    End Property
    Public Sub LineDown()
        rtbCustom.LineDown()
    End Sub
    Public Sub LineLeft()
        rtbCustom.LineLeft()
    End Sub
    Public Sub LineRight()
        rtbCustom.LineRight()
    End Sub
    Public Sub LineUp()
        rtbCustom.LineUp()
    End Sub
    Public Sub LockCurrentUndoUnit()
        rtbCustom.LockCurrentUndoUnit()
    End Sub
    Public Sub PageDown()
        rtbCustom.PageDown()
    End Sub
    Public Sub PageLeft()
        rtbCustom.PageLeft()
    End Sub
    Public Sub PageRight()
        rtbCustom.PageRight()
    End Sub
    Public Sub Paste()
        rtbCustom.Paste()
    End Sub
    ''' <summary>
    ''' Returns the inner editor's result, which is False when there was nothing to redo. Check
    ''' CanRedo first to avoid a no-op.
    ''' </summary>
    Public Function Redo() As Boolean
        Return rtbCustom.Redo()
    End Function
    Public ReadOnly Property Selection() As System.Windows.Documents.TextSelection
        Get
            Return rtbCustom.Selection
        End Get
    End Property
    Public Property SelectionBrush() As System.Windows.Media.Brush
        Get
            Return rtbCustom.SelectionBrush
        End Get
        Set(ByVal value As System.Windows.Media.Brush)
            rtbCustom.SelectionBrush = value
        End Set
    End Property
    Public Property SelectionOpacity() As Double
        Get
            Return rtbCustom.SelectionOpacity
        End Get
        Set(ByVal value As Double)
            rtbCustom.SelectionOpacity = value
        End Set
    End Property
    ''' <summary>
    ''' Read-only, but the returned SpellCheck object can be changed, for example its IsEnabled
    ''' value, to turn spelling checks on for rtbCustom.
    ''' </summary>
    Public ReadOnly Property SpellCheck() As System.Windows.Controls.SpellCheck
        Get
            Return rtbCustom.SpellCheck
        End Get
    End Property
    Public Sub SelectAll()
        rtbCustom.SelectAll()
    End Sub
    Public Property UndoLimit() As Integer
        Get
            Return rtbCustom.UndoLimit
        End Get
        Set(ByVal value As Integer)
            rtbCustom.UndoLimit = value
        End Set
    End Property
    Public ReadOnly Property ViewportHeight() As Double
        Get
            Return rtbCustom.ViewportHeight
        End Get
    End Property
    Public ReadOnly Property ViewportWidth() As Double
        Get
            Return rtbCustom.ViewportWidth
        End Get
    End Property
    ''' <summary>
    ''' Drives the border highlight. Setting True applies brdNormal and setting False applies
    ''' brdMandatory, immediately and whether or not the control has focus.
    ''' </summary>
    Public Property Valid() As Boolean
        Get
            Return blnIsValid
        End Get
        Set(ByVal value As Boolean)
            blnIsValid = value
            ' The style is picked from the new value on every assignment, even when the value is
            ' unchanged. Assigning False twice therefore reapplies brdMandatory, and can be used
            ' to restore it after LostFocus or IsEnabled has set brdNormal.
            If blnIsValid Then
                brdMain.Style = CType(Me.FindResource("brdNormal"), Style)
            Else
                brdMain.Style = CType(Me.FindResource("brdMandatory"), Style)
            End If
        End Set
    End Property
#End Region


End Class
