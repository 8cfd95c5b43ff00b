' A WPF drop-down of check boxes where the selection is stored on the caller's items: each item
' needs a Boolean IsSelected property, a display property and a value property. ItemsSource copies
' the items into a full list and a filtered copy for the list box, and hooks each item's
' PropertyChanged so any IsSelected change rebuilds the summary text and tooltip. All reads and
' writes go through reflection on IsSelected, DisplayMemberPath and SelectedValuePath. ItemsSource
' and both paths must therefore be set before SelectedValues or SelectedItems are used. Select all
' and select none set a flag that silences the per-item handler until one final rebuild.
Imports System.Collections.ObjectModel
Imports System.Text
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Data
Imports System.Windows.Markup
Public Class ucMultiSelect
    ''' <summary>
    ''' Set while the mouse is over the popup and cleared when it leaves, by puMain's MouseEnter and
    ''' MouseLeave handlers.
    ''' </summary>
    Dim blnMouseOverDropDown As Boolean
    Public Event SelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Controls.SelectionChangedEventArgs)
    Public Event DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs)
    Dim intIconType As Integer
    Dim strIcon As String
    Public Event MeMoveFocus()
    Public Event KeyUp(ByVal sender As Object, ByVal e As System.Windows.Input.KeyEventArgs)
    Dim strSelected As String
    Dim blnInitialFocusSet As Boolean
    Dim strDisplayMemberPath As String
    Dim blnIsEnabled As Boolean
    Dim blnIsValid As Boolean
    Dim blnRequireSelection As Boolean
    Dim blnLoaded As Boolean
    ''' <summary>
    ''' True during a bulk select or deselect so that My_SelectionChanged ignores each item's
    ''' IsSelected change and BuildTooltip runs once at the end.
    ''' </summary>
    Dim blnChangingSelections As Boolean
    ''' <summary>
    ''' Col_Full holds every item from the last non-null ItemsSource, and all selection reads and
    ''' writes go through it. Col_Filtered is the subset currently shown in lbCustom. Selection
    ''' lives on the items themselves, so filtering never loses it.
    ''' </summary>
    Dim Col_Full As System.Collections.ObjectModel.ObservableCollection(Of Object)
    Dim Col_Filtered As System.Collections.ObjectModel.ObservableCollection(Of Object)
    Private Sub ucMultiSelect2_Loaded(sender As Object, e As System.Windows.RoutedEventArgs) Handles Me.Loaded
        blnLoaded = True
    End Sub
    ''' <summary>
    ''' The getter returns lbCustom.ItemsSource, which is Col_Filtered after a successful set. It is
    ''' therefore a copy, not the collection the caller passed, and items added to the caller's
    ''' collection later are not seen. On Nothing only the list box is emptied, and Col_Full keeps
    ''' the earlier items.
    ''' </summary>
    Public Property ItemsSource() As System.Collections.IEnumerable
        Get
            Return lbCustom.ItemsSource
        End Get
        Set(value As System.Collections.IEnumerable)
            If IsNothing(value) Then
                lbCustom.ItemsSource = Nothing
            Else
                Try
                    ' Items are copied into Col_Full, so it is the full list that SelectedItems,
                    ' SelectedValues and the tooltip read. If any item has no PropertyChanged
                    ' event, the Catch leaves the items before it subscribed and the list box
                    ' shows the new items.
                    If Not IsNothing(Col_Full) Then
                        ' A delegate built from the same target and method equals the one added
                        ' earlier, so this removal matches it. Repeated sets therefore do not
                        ' stack handlers on items that appear in both lists.
                        For Each itm In Col_Full
                            Dim oldEvent As Reflection.EventInfo = itm.GetType.GetEvent("PropertyChanged")
                            If Not IsNothing(oldEvent) Then
                                oldEvent.GetRemoveMethod.Invoke(itm, {[Delegate].CreateDelegate(oldEvent.EventHandlerType, Me, Me.GetType().GetMethod("My_SelectionChanged"))})
                            End If
                        Next
                    End If
                    Col_Full = New System.Collections.ObjectModel.ObservableCollection(Of Object)
                    For Each itm In value
                        Col_Full.Add(itm)
                    Next
                    'subscribe to changes
                    'get each items event
                    For Each itm In Col_Full
                        ' Each item's PropertyChanged handler type must accept (Object,
                        ' PropertyChangedEventArgs) for CreateDelegate to bind My_SelectionChanged
                        ' to it. That method must be Public because GetMethod given only a name
                        ' searches public methods.
                        Dim itmType As Type = itm.GetType
                        Dim itmEvent As Reflection.EventInfo = itmType.GetEvent("PropertyChanged")
                        Dim itmHandler As Type = itmEvent.EventHandlerType
                        Dim itmMethod As Reflection.MethodInfo = Me.GetType().GetMethod("My_SelectionChanged")
                        Dim itmDel As [Delegate] = [Delegate].CreateDelegate(itmHandler, Me, itmMethod)
                        Dim itmAdder As Reflection.MethodInfo = itmEvent.GetAddMethod
                        itmAdder.Invoke(itm, {itmDel})
                    Next
                    ' The list box gets its own copy, so LoadMatching can replace what is shown
                    ' without touching Col_Full.
                    Col_Filtered = New System.Collections.ObjectModel.ObservableCollection(Of Object)(Col_Full)
                    lbCustom.ItemsSource = Col_Filtered
                Catch ex As Exception
                    Col_Filtered = New System.Collections.ObjectModel.ObservableCollection(Of Object)(Col_Full)
                    lbCustom.ItemsSource = Col_Filtered

                End Try

            End If


        End Set
    End Property
    Public Property IsEnabled() As Boolean
        Get
            Return blnIsEnabled
        End Get
        Set(ByVal value As Boolean)
            blnIsEnabled = value
            grdLayoutRoot.IsEnabled = value
            If blnIsEnabled Then
                brdMain.Style = Me.FindResource("brdNormal")
            Else
                brdMain.Style = Me.FindResource("brdNormal")
            End If
        End Set
    End Property
    ''' <summary>
    ''' Runs for every PropertyChanged raised by a subscribed item, but only IsSelected changes
    ''' count. While blnChangingSelections is true they are ignored, so a bulk change of n items
    ''' costs one BuildTooltip instead of n.
    ''' </summary>
    Public Sub My_SelectionChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
        If blnChangingSelections Then Exit Sub
        Try
            If e.PropertyName = "IsSelected" Then
                BuildTooltip()
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Makes two passes: it collects items whose IsSelected is true, then joins their
    ''' DisplayMemberPath values with new lines. One selection puts its display text in Text with no
    ''' tooltip. Two or more show "n Selected" with the list as tooltip; for example, "Red" and
    ''' "Blue" give "2 Selected" and a two-line tooltip. None clears the tooltip but leaves Text
    ''' unchanged. A reflection failure, such as a missing property, is swallowed and leaves the
    ''' display as it was.
    ''' </summary>
    Public Sub BuildTooltip()
        Try
            Dim strTooltip As String = ""
            Dim Col_Selected As New System.Collections.ObjectModel.ObservableCollection(Of Object)
            For Each itm In Col_Full
                Dim pInfo As System.Reflection.PropertyInfo = itm.GetType.GetProperty("IsSelected")
                Dim strVal As Object = pInfo.GetValue(itm,
                                                        System.Reflection.BindingFlags.GetProperty,
                                                        Nothing, Nothing, Nothing)
                ' A Nothing value converts to False, so such an item counts as unselected.
                Dim blnVal As Boolean = strVal
                If blnVal Then
                    Col_Selected.Add(itm)
                End If
            Next
            For Each itm In Col_Selected
                ' DisplayMemberPath is looked up as one property name on each item, so a dotted
                ' binding path that works in the item template fails here.
                Dim pInfo As System.Reflection.PropertyInfo = itm.GetType.GetProperty(DisplayMemberPath)
                Dim strVal As Object = pInfo.GetValue(itm,
                                                        System.Reflection.BindingFlags.GetProperty,
                                                        Nothing, Nothing, Nothing)
                Dim strDisplayMember As String = strVal
                If strTooltip = "" Then
                    strTooltip = strDisplayMember
                Else
                    strTooltip = strTooltip & vbNewLine & strDisplayMember
                End If
            Next
            If Col_Selected.Count > 0 Then
                If Col_Selected.Count = 1 Then
                    Dim pInfo As System.Reflection.PropertyInfo = Col_Selected.Item(0).GetType.GetProperty(DisplayMemberPath)
                    Dim itmVal As String = pInfo.GetValue(Col_Selected.Item(0),
                                                            System.Reflection.BindingFlags.GetProperty,
                                                            Nothing, Nothing, Nothing).ToString
                    Me.Text = itmVal
                    ToolTipService.SetToolTip(tbText, Nothing)
                Else
                    Me.Text = Col_Selected.Count.ToString & " Selected"
                    ToolTipService.SetToolTip(tbText, strTooltip)
                End If
            Else
                ToolTipService.SetToolTip(tbText, Nothing)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The getter joins each selected item's SelectedValuePath value with ", "; for example, values
    ''' 3 and 7 give "3, 7", and no selection gives "". On an error it returns whatever was built so
    ''' far.
    ''' </summary>
    Public Property SelectedValues() As String
        Get
            Dim strOut As String = ""
            Try
                For Each itm In SelectedItems
                    'get the SelectedValuePath for this item
                    Dim pInfo As System.Reflection.PropertyInfo = itm.GetType.GetProperty(SelectedValuePath)
                    Dim strValue As String = Convert.ToString(pInfo.GetValue(itm,
                                                            System.Reflection.BindingFlags.GetProperty,
                                                            Nothing, Nothing, Nothing))
                    If strOut = "" Then
                        strOut = strValue
                    Else
                        strOut = strOut & ", " & strValue
                    End If
                Next
            Catch ex As Exception

            End Try
            Return strOut
        End Get
        Set(ByVal value As String)
            ' Setting this before ItemsSource has a value does nothing.
            If IsNothing(lbCustom.ItemsSource) Then Exit Property
            Dim arrSelected As String()
            Try

                ' Tokens are split on commas and compared after Trim, so "3, 7" and "3,7" select
                ' the same items. Non-numeric tokens are skipped. The setter only sets IsSelected
                ' to True, so selections already made stay.
                arrSelected = value.Split(",")
                For Each sel In arrSelected
                    If IsNumeric(sel) Then
                        'check to see if I need to select this
                        'iterate through the coll_full list
                        For Each itm In Col_Full
                            'get the SelectedValuePath
                            Dim pInfo As System.Reflection.PropertyInfo = itm.GetType.GetProperty(SelectedValuePath)

                            Dim itmVal As String = pInfo.GetValue(itm,
                                                    System.Reflection.BindingFlags.GetProperty,
                                                    Nothing, Nothing, Nothing).ToString

                            ' The comparison is between strings, so a token "07" does not match an
                            ' item whose value renders as "7".
                            If sel.Trim = itmVal Then
                                'this is the one to select
                                Dim pInfoIsSelected As System.Reflection.PropertyInfo = itm.GetType.GetProperty("IsSelected")
                                pInfoIsSelected.SetValue(itm, True, System.Reflection.BindingFlags.Default, Nothing, Nothing, Nothing)
                            End If
                        Next
                    End If

                Next
            Catch ex As Exception

            End Try
        End Set
    End Property
    Dim _HideSelectAll As Boolean
    Public Property HideSelectAll() As Boolean
        Get
            Return _HideSelectAll
        End Get
        Set(ByVal value As Boolean)
            _HideSelectAll = value
            ' Hidden rather than Collapsed, so both grids keep their layout space.
            If _HideSelectAll Then
                grdSelectAll.Visibility = Visibility.Hidden
                grdSelectNone.Visibility = Visibility.Hidden
            Else
                grdSelectAll.Visibility = Visibility.Visible
                grdSelectNone.Visibility = Visibility.Visible
            End If
        End Set
    End Property
    ''' <summary>
    ''' Works from Col_Full, so items filtered out of view are deselected too. It then empties the
    ''' text and closes the popup. Reflection errors are swallowed.
    ''' </summary>
    Public Sub Clear()
        Try
            If Not IsNothing(lbCustom.ItemsSource) Then
                If Col_Full.Count > 0 Then
                    For Each itm In Col_Full
                        Dim pInfoIsSelected As System.Reflection.PropertyInfo = itm.GetType.GetProperty("IsSelected")
                        pInfoIsSelected.SetValue(itm, False, System.Reflection.BindingFlags.Default, Nothing, Nothing, Nothing)
                    Next
                    Me.tbText.Text = ""
                    ToolTipService.SetToolTip(Me, Nothing)
                    grdSelectNone.Visibility = Visibility.Hidden
                Else
                    Me.tbText.Text = ""
                    ToolTipService.SetToolTip(Me, Nothing)
                End If

            Else
                Me.tbText.Text = ""
                ToolTipService.SetToolTip(Me, Nothing)
            End If
            puMain.IsOpen = False

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Kept on lbCustom. SelectedValues reads it back and looks it up as a single property name on
    ''' each item.
    ''' </summary>
    Public Property SelectedValuePath() As String
        Get
            Return lbCustom.SelectedValuePath
        End Get
        Set(ByVal value As String)
            lbCustom.SelectedValuePath = value
        End Set
    End Property
    Dim _DisplayMemberPath As String
    ''' <summary>
    ''' A non-empty value rebuilds lbCustom.ItemTemplate from XAML: a CheckBox named chkSelected
    ''' whose IsChecked is two-way bound to the containing ListBoxItem's IsSelected, with Content
    ''' bound to the path. The path is pasted into the markup as is, so it must be valid binding
    ''' syntax, and a parse error from XamlReader.Parse is not caught here. ucMultiSelect_LostFocus
    ''' relies on the name chkSelected to keep the popup open.
    ''' </summary>
    Public Property DisplayMemberPath() As String
        Get
            Return _DisplayMemberPath
        End Get
        Set(ByVal value As String)
            _DisplayMemberPath = value
            If _DisplayMemberPath <> String.Empty Then
                'Set the DisplayMemberPath as requested by the owner
                Dim sbDataTemplate As System.Text.StringBuilder = New StringBuilder()
                sbDataTemplate.Append("<DataTemplate ")
                sbDataTemplate.Append("xmlns=""http://schemas.microsoft.com/winfx/2006/xaml/presentation"" ")
                sbDataTemplate.Append("xmlns:x=""http://schemas.microsoft.com/winfx/2006/xaml"" >")
                sbDataTemplate.Append("<CheckBox x:Name=""chkSelected"" IsChecked=""{Binding RelativeSource={RelativeSource AncestorType=ListBoxItem}, Path=IsSelected, Mode=TwoWay}"" Content=""{Binding " & _DisplayMemberPath & "}"" />")
                sbDataTemplate.Append("</DataTemplate>")
                lbCustom.ItemTemplate = XamlReader.Parse(sbDataTemplate.ToString)
            End If
        End Set
    End Property
    Dim blnRemoveListBoxBinding As Boolean
    ''' <summary>
    ''' Goes through each container in the VirtualizingStackPanel found under lbCustom. It binds
    ''' ListBoxItem.IsSelected two-way to the data item's IsSelected, unless RemoveListBoxBinding is
    ''' true, and rebinds the inner CheckBox to the same property. Clicking a row or its box
    ''' therefore updates the item, which raises My_SelectionChanged. Only realized containers are
    ''' reached. A child that is not a ListBoxItem fails the cast and ends the loop in the Catch.
    ''' </summary>
    Private Sub lbCustom_LayoutUpdated(sender As Object, e As System.EventArgs)

        Try
            Dim virStackPanel As VirtualizingStackPanel = CCSharedLibrary.GetChildOfType(Of VirtualizingStackPanel)(lbCustom)
            If Not IsNothing(virStackPanel) Then            ' The UI is there
                For Each itm As ListBoxItem In virStackPanel.Children
                    Dim SelectedBinding As New System.Windows.Data.Binding("IsSelected")
                    SelectedBinding.Mode = BindingMode.TwoWay
                    If Not blnRemoveListBoxBinding Then
                        itm.SetBinding(ListBoxItem.IsSelectedProperty, SelectedBinding)
                    End If
                    Dim chkSelected As CheckBox = CCSharedLibrary.GetChildOfType(Of CheckBox)(itm)
                    If Not IsNothing(chkSelected) Then
                        chkSelected.SetBinding(CheckBox.IsCheckedProperty, SelectedBinding)
                    End If
                Next
            End If

        Catch ex As Exception


        End Try


    End Sub
    Public Property Text() As String
        Get

            ' This is where BuildTooltip writes its summary, and LoadMatching filters by the same
            ' tbText text.
            Return tbText.Text
        End Get
        Set(ByVal value As String)
            tbText.Text = value
        End Set
    End Property
    Public Property ToolTip() As String
        Get
            Dim ttText As String = ""
            Try
                ' GetToolTip gives Nothing when no tooltip is set, so ToString throws and the
                ' getter returns "".
                ttText = ToolTipService.GetToolTip(tbText).ToString
            Catch ex As Exception

            End Try
            Return ttText
        End Get
        Set(ByVal value As String)
            ToolTipService.SetToolTip(tbText, value)
        End Set
    End Property
    ''' <summary>
    ''' Precondition: ItemsSource must have been set to a non-null value, because Col_Full.Count
    ''' throws otherwise and nothing here catches it. The result is a new List(Of Object) built from
    ''' Col_Full, so it includes filtered-out items, and changing the list does not change the
    ''' selection.
    ''' </summary>
    Public ReadOnly Property SelectedItems() As System.Collections.IList

        Get
            Dim Col_Selected As New System.Collections.ObjectModel.ObservableCollection(Of Object)
            If Col_Full.Count > 0 Then
                For Each itm In Col_Full
                    Dim pInfo As System.Reflection.PropertyInfo = itm.GetType.GetProperty("IsSelected")
                    Dim blnVal As Boolean = pInfo.GetValue(itm,
                                                            System.Reflection.BindingFlags.GetProperty,
                                                            Nothing, Nothing, Nothing)
                    If blnVal Then
                        Col_Selected.Add(itm)
                    End If
                Next
            End If
            Return Col_Selected.ToList
        End Get
    End Property
    ''' <summary>
    ''' With RequireSelection on, the getter recomputes validity from SelectedItems.Count and
    ''' restyles brdMain: brdMandatory when nothing is selected, brdNormal otherwise. With it off,
    ''' the getter returns the last value set. Reading Valid can therefore change the border.
    ''' </summary>
    Public Property Valid() As Boolean
        Get
            If blnRequireSelection Then
                If SelectedItems.Count = 0 Then
                    blnIsValid = False
                    brdMain.Style = Me.FindResource("brdMandatory")
                Else
                    blnIsValid = True
                    brdMain.Style = Me.FindResource("brdNormal")
                End If
            End If
            Return blnIsValid
        End Get
        Set(ByVal value As Boolean)
            blnIsValid = value
            If blnIsValid Then
                brdMain.Style = Me.FindResource("brdNormal")
            Else
                brdMain.Style = Me.FindResource("brdMandatory")
            End If
        End Set
    End Property
    Public Property RequireSelection() As Boolean
        Get
            Return blnRequireSelection
        End Get
        Set(ByVal value As Boolean)
            blnRequireSelection = value
        End Set
    End Property
    ''' <summary>
    ''' Flips the popup's open state; neither argument is used.
    ''' </summary>
    Public Sub DropDownToggle_Click(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs) Handles DropDownToggle.Click
        If puMain.IsOpen Then
            puMain.IsOpen = False

        Else
            puMain.IsOpen = True
        End If
    End Sub
    Dim blnIsDropDownOpen As Boolean
    ''' <summary>
    ''' The getter reads the popup itself. The setter acts only when the requested state differs,
    ''' then flips the popup through DropDownToggle_Click, which ignores its Nothing arguments.
    ''' </summary>
    Public Property IsDropDownOpen() As Boolean
        Get
            Return puMain.IsOpen
        End Get
        Set(ByVal value As Boolean)
            If puMain.IsOpen <> value Then
                blnIsDropDownOpen = value
                DropDownToggle_Click(Nothing, Nothing)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Focus that moves to a ListBoxItem, or to a check box named chkSelected from the item
    ''' template, leaves the popup open. Any other destination closes it, including no focused
    ''' element. The border is reset to brdNormal first in every case.
    ''' </summary>
    Private Sub ucMultiSelect_LostFocus(sender As Object, e As System.Windows.RoutedEventArgs) Handles Me.LostFocus
        brdMain.Style = Me.FindResource("brdNormal")
        Dim FocusItem As Object = System.Windows.Input.Keyboard.FocusedElement
        If Not IsNothing(FocusItem) Then
            If TypeOf (FocusItem) Is System.Windows.Controls.ListBoxItem Then
                Exit Sub
            End If
        End If


        If Not IsNothing(FocusItem) AndAlso TypeOf (FocusItem) Is System.Windows.Controls.CheckBox Then
            Dim chkItem As System.Windows.Controls.CheckBox = FocusItem
            If chkItem.Name <> "chkSelected" Then
                puMain.IsOpen = False
            End If
        Else
            puMain.IsOpen = False
        End If


    End Sub
    Private Sub lbCustom_LostFocus(sender As Object, e As System.Windows.RoutedEventArgs) Handles lbCustom.LostFocus
        Dim FocusItem As Object = System.Windows.Input.Keyboard.FocusedElement
        ' TypeOf on Nothing is False, so losing focus to nothing closes the popup and raises
        ' MeMoveFocus. Unlike the control's own LostFocus handler, any CheckBox keeps the popup
        ' open here.
        If TypeOf (FocusItem) Is System.Windows.Controls.ListBoxItem Then Return
        If TypeOf (FocusItem) Is System.Windows.Controls.CheckBox Then Return
        puMain.IsOpen = False
        RaiseEvent MeMoveFocus()

    End Sub
    Private Sub lbCustom_MouseLeave(sender As Object, e As System.Windows.Input.MouseEventArgs) Handles lbCustom.MouseLeave
        puMain.IsOpen = False


    End Sub
    ''' <summary>
    ''' Comes from lbCustom, so it holds only the items that pass the current filter, not the whole
    ''' of Col_Full.
    ''' </summary>
    Public ReadOnly Property Items() As System.Windows.Controls.ItemCollection
        Get
            Return lbCustom.Items
        End Get
    End Property
    ''' <summary>
    ''' Applied to both the popup and the list box so that neither grows past the limit.
    ''' </summary>
    Public Property MaxDropDownHeight() As Double
        Get
            Return puMain.MaxHeight
        End Get
        Set(ByVal value As Double)
            puMain.MaxHeight = value
            lbCustom.MaxHeight = value
        End Set
    End Property

    ''' <summary>
    ''' Forwards the popup's Closed event as DropDownClosed, with this control as sender.
    ''' </summary>
    Private Sub puMain_Closed(sender As Object, e As System.EventArgs) Handles puMain.Closed
        RaiseEvent DropDownClosed(Me, e)
    End Sub
    Private Sub puMain_MouseEnter(sender As Object, e As System.Windows.Input.MouseEventArgs) Handles puMain.MouseEnter
        blnMouseOverDropDown = True
    End Sub
    Private Sub puMain_MouseLeave(sender As Object, e As System.Windows.Input.MouseEventArgs) Handles puMain.MouseLeave
        blnMouseOverDropDown = False
    End Sub

    ''' <summary>
    ''' On each size change, gives focus to the first realized ListBoxItem. With no realized items,
    ''' Children(0) throws and the Catch skips it, leaving blnInitialFocusSet unchanged.
    ''' </summary>
    Private Sub lbCustom_SizeChanged(ByVal sender As Object, ByVal e As System.Windows.SizeChangedEventArgs) Handles lbCustom.SizeChanged
        'Set initial focus on underlying ListBox to ensure its properly set up


        Try
            Dim virStackPanel As VirtualizingStackPanel = CCSharedLibrary.GetChildOfType(Of VirtualizingStackPanel)(lbCustom)
            If Not IsNothing(virStackPanel) Then        ' The UI is there
                Dim firstItem As ListBoxItem = virStackPanel.Children(0)
                firstItem.Focus()
                blnInitialFocusSet = True
            End If
        Catch ex As Exception

        End Try



    End Sub
    ''' <summary>
    ''' When true, lbCustom_LayoutUpdated skips binding each ListBoxItem's IsSelected and binds only
    ''' the check box to the item.
    ''' </summary>
    Public Property RemoveListBoxBinding() As Boolean
        Get
            Return blnRemoveListBoxBinding
        End Get
        Set(ByVal value As Boolean)
            blnRemoveListBoxBinding = value
        End Set
    End Property

    ''' <summary>
    ''' Rebuilds Col_Filtered from the Col_Full items whose display text contains the trimmed tbText
    ''' text, ignoring case. For example, " ab " keeps "Cab" and "ABC" but drops "xyz", and empty
    ''' text keeps every item. It then scrolls the panel back to the top. An item whose display
    ''' value is Nothing throws on ToString, and the Catch leaves the list box showing its previous
    ''' source.
    ''' </summary>
    Private Sub LoadMatching()


        Try
            Col_Filtered = New System.Collections.ObjectModel.ObservableCollection(Of Object)
            For Each itm In Col_Full
                Dim pInfo As System.Reflection.PropertyInfo = itm.GetType.GetProperty(DisplayMemberPath)
                Dim strVal As String = pInfo.GetValue(itm,
                                                    System.Reflection.BindingFlags.GetProperty,
                                                    Nothing, Nothing, Nothing).ToString
                If strVal.ToLower.Contains(tbText.Text.Trim.ToLower) Then
                    Col_Filtered.Add(itm)
                End If
            Next
            lbCustom.ItemsSource = Col_Filtered

            blnChangingSelections = True
            blnChangingSelections = False


            Dim virStackPanel As VirtualizingStackPanel = CCSharedLibrary.GetChildOfType(Of VirtualizingStackPanel)(lbCustom)
            If Not IsNothing(virStackPanel) Then        ' The UI is there
                virStackPanel.SetVerticalOffset(0)
            End If

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Clears IsSelected on every item in Col_Full, not only the visible ones, with
    ''' blnChangingSelections set so the per-item handler stays quiet. It then restores the
    ''' unfiltered list, hides Select None, rebuilds the text and tooltip once, and keeps the popup
    ''' open.
    ''' </summary>
    Private Sub grdSelectNone_MouseLeftButtonDown(ByVal sender As Object, ByVal e As System.Windows.Input.MouseButtonEventArgs)
        Try
            blnChangingSelections = True
            For Each itm In Col_Full
                Dim pInfoIsSelected As System.Reflection.PropertyInfo = itm.GetType.GetProperty("IsSelected")
                pInfoIsSelected.SetValue(itm, False, System.Reflection.BindingFlags.Default, Nothing, Nothing, Nothing)
            Next
            Col_Filtered = New System.Collections.ObjectModel.ObservableCollection(Of Object)(Col_Full)
            lbCustom.ItemsSource = Col_Filtered
            Me.grdSelectNone.Visibility = Windows.Visibility.Hidden
            blnChangingSelections = False
            BuildTooltip()
            If Not puMain.IsOpen Then
                puMain.IsOpen = True
            End If
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Mirrors grdSelectNone_MouseLeftButtonDown. It selects every item, shows the full list, makes
    ''' Select None visible again and rebuilds the display once; with five items the text becomes "5
    ''' Selected".
    ''' </summary>
    Private Sub grdSelectAll_MouseLeftButtonDown(ByVal sender As Object, ByVal e As System.Windows.Input.MouseButtonEventArgs)
        Try
            blnChangingSelections = True
            For Each itm In Col_Full
                Dim pInfoIsSelected As System.Reflection.PropertyInfo = itm.GetType.GetProperty("IsSelected")
                pInfoIsSelected.SetValue(itm, True, System.Reflection.BindingFlags.Default, Nothing, Nothing, Nothing)
            Next
            Col_Filtered = New System.Collections.ObjectModel.ObservableCollection(Of Object)(Col_Full)
            lbCustom.ItemsSource = Col_Filtered
            Me.grdSelectNone.Visibility = Windows.Visibility.Visible
            blnChangingSelections = False
            BuildTooltip()
            If Not puMain.IsOpen Then
                puMain.IsOpen = True
            End If
        Catch ex As Exception

        End Try
    End Sub


End Class
