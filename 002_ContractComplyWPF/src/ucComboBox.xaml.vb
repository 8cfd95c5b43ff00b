' Wraps one inner combo box (cbCustom) in a border (brdMain) inside a layout grid (grdLayoutRoot),
' and adds a validity flag plus a hint element (test) whose text is exposed as ToolTip. Most
' public properties pass straight through to cbCustom, while the size properties go to
' grdLayoutRoot. The Valid flag drives the border style: "brdMandatory" when invalid, and
' "brdNormal" or "brdFocus" when valid. The focus handlers only restyle the border when Valid is
' True, so a mandatory highlight survives focus changes until Valid or Validate sets it back.
' Inner selection changes reach callers through this control's own SelectionChanged event, and
' only when an item is selected.
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Input
Imports System.ComponentModel

Public Class ucComboBox

#Region " Data Members "

    ''' <summary>
    ''' Raised from cbCustom_SelectionChanged with this control as sender and the inner combo box's
    ''' event arguments passed through unchanged.
    ''' </summary>
    Public Event SelectionChanged(sender As Object, e As SelectionChangedEventArgs)

    ''' <summary>
    ''' Starts False, so until Valid or Validate is set, the control counts as invalid and the focus
    ''' handlers leave the border style alone.
    ''' </summary>
    Private isValid As Boolean

#End Region

#Region " Validate "


#Region "Properties "

    ''' <summary>
    ''' Setting the value restyles the border at once; getting it does not re-check the selection,
    ''' so it reflects the last assignment or Validate call.
    ''' </summary>
    Public Property Valid() As Boolean
        Get
            Return isValid
        End Get
        Set(value As Boolean)
            isValid = value
            If isValid = True Then
                brdMain.Style = Me.FindResource("brdNormal")
            Else
                brdMain.Style = Me.FindResource("brdMandatory")
            End If
        End Set
    End Property
#End Region


    ''' <summary>
    ''' The result depends on SelectedValue, so SelectedValuePath must produce a numeric key for
    ''' this check to mean anything.
    ''' </summary>
    Public Function Validate() As Boolean

        Try
            ' Late-bound compare: a Nothing SelectedValue compares equal to 0, so an empty
            ' selection is invalid; a value that cannot convert to a number throws and lands in
            ' the Catch, which also marks it invalid.
            If Me.SelectedValue = 0 Then
                Valid = False
            Else
                Valid = True
            End If
        Catch ex As Exception
            Valid = False
        End Try

        Return Valid

    End Function

#End Region

    ''' <summary>
    ''' Hides the inherited ToolTip and stores plain text in the hint element; the focus handlers
    ''' open that element only when this text is non-empty.
    ''' </summary>
    Public Property ToolTip() As String
        Get
            Return test.Text
        End Get
        Set(value As String)
            test.Text = value
        End Set
    End Property

#Region " Load "

    Private Sub ucComboBox_Loaded(sender As System.Object, e As System.Windows.RoutedEventArgs) Handles MyBase.Loaded

    End Sub

#End Region

#Region " ComboBox Properties "

    ''' <summary>
    ''' Each property in this region hides the base member of the same name, so it reaches the inner
    ''' control only when called through a ucComboBox reference, not through a base-type reference.
    ''' </summary>
    Public Property AlternationCount As Integer
        Get

            Return cbCustom.AlternationCount

        End Get
        Set(value As Integer)
            cbCustom.AlternationCount = value
        End Set
    End Property

    Public Property ContextMenu As ContextMenu
        Get
            Return cbCustom.ContextMenu
        End Get
        Set(value As ContextMenu)
            cbCustom.ContextMenu = value
        End Set
    End Property

    Public Property Cursor As Cursor
        Get
            Return cbCustom.Cursor
        End Get
        Set(value As Cursor)
            cbCustom.Cursor = value
        End Set
    End Property

    Public Property DataContext As Object
        Get
            Return cbCustom.DataContext
        End Get
        Set(value As Object)
            cbCustom.DataContext = value
        End Set
    End Property

    Public Property DisplayMemberPath As String
        Get
            Return cbCustom.DisplayMemberPath
        End Get
        Set(value As String)
            cbCustom.DisplayMemberPath = value
        End Set
    End Property

    Public ReadOnly Property HasItems As Boolean
        Get
            Return cbCustom.HasItems
        End Get
    End Property

    Public Property IsDropDownOpen As Boolean
        Get
            Return cbCustom.IsDropDownOpen
        End Get
        Set(value As Boolean)
            cbCustom.IsDropDownOpen = value
        End Set
    End Property

    Public Property IsEditable As Boolean
        Get
            Return cbCustom.IsEditable
        End Get
        Set(value As Boolean)
            cbCustom.IsEditable = value
        End Set
    End Property

    ''' <summary>
    ''' Both branches reset the border to "brdNormal", which drops any mandatory or focus look, and
    ''' also switch the whole layout grid so the border and hint are enabled or disabled together.
    ''' </summary>
    Public Property IsEnabled As Boolean
        Get
            Return cbCustom.IsEnabled
        End Get
        Set(value As Boolean)
            cbCustom.IsEnabled = value
            If value = True Then
                brdMain.Style = Me.FindResource("brdNormal")
                grdLayoutRoot.IsEnabled = True
            Else
                brdMain.Style = Me.FindResource("brdNormal")
                grdLayoutRoot.IsEnabled = False
            End If
        End Set
    End Property

    Public Property IsReadOnly As Boolean
        Get
            Return cbCustom.IsReadOnly
        End Get
        Set(value As Boolean)
            cbCustom.IsReadOnly = value
        End Set
    End Property

    Public Property IsTextSearchCaseSensitive As Boolean
        Get
            Return cbCustom.IsTextSearchCaseSensitive
        End Get
        Set(value As Boolean)
            cbCustom.IsTextSearchCaseSensitive = value
        End Set
    End Property

    Public Property IsTextSearchEnabled As Boolean
        Get
            Return cbCustom.IsTextSearchEnabled
        End Get
        Set(value As Boolean)
            cbCustom.IsTextSearchEnabled = value
        End Set
    End Property

    Public Property ItemContainerStyle As Style
        Get
            Return cbCustom.ItemContainerStyle
        End Get
        Set(value As Style)
            cbCustom.ItemContainerStyle = value
        End Set
    End Property

    Public Property ItemContainerStyleSelector As StyleSelector
        Get
            Return cbCustom.ItemContainerStyleSelector
        End Get
        Set(value As StyleSelector)
            cbCustom.ItemContainerStyleSelector = value
        End Set
    End Property

    Public ReadOnly Property Items As ItemCollection
        Get
            Return cbCustom.Items
        End Get
    End Property

    Public Property ItemsPanel As ItemsPanelTemplate
        Get
            Return cbCustom.ItemsPanel
        End Get
        Set(value As ItemsPanelTemplate)
            cbCustom.ItemsPanel = value
        End Set
    End Property

    Public Property ItemsSource As IEnumerable
        Get
            Return cbCustom.ItemsSource
        End Get
        Set(value As IEnumerable)
            cbCustom.ItemsSource = value
        End Set
    End Property

    Public Property ItemStringFormat As String
        Get
            Return cbCustom.ItemStringFormat
        End Get
        Set(value As String)
            cbCustom.ItemStringFormat = value
        End Set
    End Property

    Public Property ItemTemplate As DataTemplate
        Get
            Return cbCustom.ItemTemplate
        End Get
        Set(value As DataTemplate)
            cbCustom.ItemTemplate = value
        End Set
    End Property

    Public Property ItemTemplateSelector As DataTemplateSelector
        Get
            Return cbCustom.ItemTemplateSelector
        End Get
        Set(value As DataTemplateSelector)
            cbCustom.ItemTemplateSelector = value
        End Set
    End Property

    Public Property MaxDropDownHeight As Double
        Get
            Return cbCustom.MaxDropDownHeight
        End Get
        Set(value As Double)
            cbCustom.MaxDropDownHeight = value
        End Set
    End Property

    Public Property Padding As Thickness
        Get
            Return cbCustom.Padding
        End Get
        Set(value As Thickness)
            cbCustom.Padding = value
        End Set
    End Property

    Public Property SelectedIndex As Integer
        Get
            Return cbCustom.SelectedIndex
        End Get
        Set(value As Integer)
            cbCustom.SelectedIndex = value
        End Set
    End Property

    Public Property SelectedItem As Object
        Get
            Return cbCustom.SelectedItem
        End Get
        Set(value As Object)
            cbCustom.SelectedItem = value
        End Set
    End Property

    Public Property SelectedValue As Object
        Get
            Return cbCustom.SelectedValue
        End Get
        Set(value As Object)
            cbCustom.SelectedValue = value
        End Set
    End Property

    Public Property SelectedValuePath As String
        Get
            Return cbCustom.SelectedValuePath
        End Get
        Set(value As String)
            cbCustom.SelectedValuePath = value
        End Set
    End Property

    Public ReadOnly Property SelectionBoxItem As Object
        Get
            Return cbCustom.SelectionBoxItem
        End Get
    End Property

    Public ReadOnly Property SelectionBoxItemStringFormat As String
        Get
            Return cbCustom.SelectionBoxItemStringFormat
        End Get
    End Property

    Public Property StaysOpenOnEdit As Boolean
        Get
            Return cbCustom.StaysOpenOnEdit
        End Get
        Set(value As Boolean)
            cbCustom.StaysOpenOnEdit = value
        End Set
    End Property

    Public Property Text As String
        Get
            Return cbCustom.Text
        End Get
        Set(value As String)
            cbCustom.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Height and the other size properties below size the inner grid, not the UserControl itself.
    ''' </summary>
    Public Property Height As Double
        Get
            Return Me.grdLayoutRoot.Height
        End Get
        Set(value As Double)
            Me.grdLayoutRoot.Height = value
        End Set
    End Property

    Public Property MinHeight As Double
        Get
            Return Me.grdLayoutRoot.MinHeight
        End Get
        Set(value As Double)
            Me.grdLayoutRoot.MinHeight = value
        End Set
    End Property

    Public Property MaxHeight As Double
        Get
            Return Me.grdLayoutRoot.MaxHeight
        End Get
        Set(value As Double)
            Me.grdLayoutRoot.MaxHeight = value
        End Set
    End Property

    Public Property Width As Double
        Get
            Return Me.grdLayoutRoot.Width
        End Get
        Set(value As Double)
            Me.grdLayoutRoot.Width = value
        End Set
    End Property

    Public Property MinWidth As Double
        Get
            Return Me.grdLayoutRoot.MinWidth
        End Get
        Set(value As Double)
            Me.grdLayoutRoot.MinWidth = value
        End Set
    End Property

    Public Property MaxWidth As Double
        Get
            Return Me.grdLayoutRoot.MaxWidth
        End Get
        Set(value As Double)
            Me.grdLayoutRoot.MaxWidth = value
        End Set
    End Property

    Public Property Foreground As Windows.Media.Brush
        Get
            Return cbCustom.Foreground
        End Get
        Set(value As Windows.Media.Brush)
            cbCustom.Foreground = value
        End Set
    End Property

    Public Property fontWeight As Windows.FontWeight
        Get
            Return cbCustom.FontWeight
        End Get
        Set(value As Windows.FontWeight)
            cbCustom.FontWeight = value
        End Set
    End Property

#End Region

#Region " Clear "

    ''' <summary>
    ''' Setting SelectedItem to Nothing does raise the inner SelectionChanged, but the handler skips
    ''' Nothing, so callers get no SelectionChanged from a Clear.
    ''' </summary>
    Public Sub Clear()

        cbCustom.SelectedItem = Nothing

        ' Valid is not re-checked here, so an invalid control keeps its mandatory style after
        ' clearing.
        If Valid = True Then

            brdMain.Style = Me.FindResource("brdNormal")

        End If

    End Sub

#End Region

#Region " Focus "

    ''' <summary>
    ''' GotFocus bubbles, so this handler also runs when cbCustom itself takes focus after the Focus
    ''' call below.
    ''' </summary>
    Private Sub ucComboBox_GotFocus(sender As Object, e As System.Windows.RoutedEventArgs) Handles Me.GotFocus

        If test.Text.Length > 0 Then
            ' The hint opens only while the drop-down is already open and there is hint text to
            ' show.
            If cbCustom.IsDropDownOpen = True Then
                test.IsOpen = True
            End If
        End If

        ' Moves keyboard focus to the inner combo box so key handling such as the Space toggle
        ' applies.
        cbCustom.Focus()

        ' The focus style is skipped for an invalid control so the mandatory border stays visible.
        If Valid = True Then
            brdMain.Style = Me.FindResource("brdFocus")
        End If


    End Sub

    ''' <summary>
    ''' Undoes the focus style for a valid control; an invalid one keeps "brdMandatory".
    ''' </summary>
    Private Sub ucComboBox_LostFocus(sender As Object, e As System.Windows.RoutedEventArgs) Handles Me.LostFocus

        If Valid = True Then
            brdMain.Style = Me.FindResource("brdNormal")
        End If

        ' The hint stays open if focus leaves while the drop-down is still open, and closes only
        ' once the drop-down is closed.
        If test.Text.Length > 0 Then
            If cbCustom.IsDropDownOpen = False Then
                test.IsOpen = False
            End If
        End If

    End Sub

#End Region

#Region " PreviewKeyDown "

    ''' <summary>
    ''' e.Handled is not set, so the inner combo box still receives the Space key after this toggle.
    ''' </summary>
    Private Sub cbCustom_PreviewKeyDown(sender As Object, e As System.Windows.Input.KeyEventArgs) Handles cbCustom.PreviewKeyDown
        If e.Key = Input.Key.Space Then
            If cbCustom.IsDropDownOpen = True Then
                cbCustom.IsDropDownOpen = False
            Else
                cbCustom.IsDropDownOpen = True
            End If
        End If
    End Sub

#End Region

#Region " SelectionChangedEvent "

    ''' <summary>
    ''' Forwards only non-empty selections, so removals and Clear do not reach subscribers.
    ''' </summary>
    Private Sub cbCustom_SelectionChanged(sender As Object, e As System.Windows.Controls.SelectionChangedEventArgs) Handles cbCustom.SelectionChanged
        If IsNothing(cbCustom.SelectedItem) = False Then
            cbCustom.SelectedItem = cbCustom.SelectedItem
            RaiseEvent SelectionChanged(Me, e)
        End If
    End Sub

#End Region

End Class
