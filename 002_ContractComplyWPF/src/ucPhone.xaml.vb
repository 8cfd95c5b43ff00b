' Provides a phone-number entry control that splits a number into country code, area code, prefix
' and line number boxes, with an optional extension box and an optional phone-type combo box. The
' part boxes are the editing surface, and each LostFocus handler joins them into the hidden
' txtValue, which Text returns and Validate checks. Digit-only input filtering and automatic focus
' moves carry the user from one box to the next. Validity, focus and enabled state share the
' brdMain border style, so setting Valid, gaining or losing focus, and setting IsEnabled all swap
' the same style.
Imports System.Text.RegularExpressions
Imports System.Windows
Imports System.Windows.Input
Imports System.Windows.Media
Imports RC_Common

Public Class ucPhone
    Dim blnShowExtension = Nothing
    Dim blnValid As Boolean
    Dim blnIsEnabled As Boolean

    Dim mobjCol_PhoneType As ObjectModel.ObservableCollection(Of ContractComplyWPF.CC_V1.tblValidPhoneNumberType_ListBox)
    Dim mboolShowPhoneType As Boolean
    Dim mDecPhoneTypeWidth As Decimal
    Dim mDecPhoneWidth As Decimal

    Dim mintPhoneNumberType As Enums_SoltaZo.PhoneNumberType

    ''' <summary>
    ''' Binds the combo to the list using the type name for display and the type ID as value, then
    ''' selects the item whose ID is 0; if no item has ID 0, nothing is selected.
    ''' </summary>
    Public WriteOnly Property Col_PhoneType() As ObjectModel.ObservableCollection(Of ContractComplyWPF.CC_V1.tblValidPhoneNumberType_ListBox)
        Set(value As ObjectModel.ObservableCollection(Of ContractComplyWPF.CC_V1.tblValidPhoneNumberType_ListBox))
            mobjCol_PhoneType = value
            Me.cbPhoneNumberType.ItemsSource = mobjCol_PhoneType
            Me.cbPhoneNumberType.DisplayMemberPath = "szPhoneNumberTypeName"
            Me.cbPhoneNumberType.SelectedValuePath = "lPhoneNumberTypeID"
            Me.cbPhoneNumberType.SelectedValue = 0
        End Set
    End Property

    ''' <summary>
    ''' The stored flag also decides whether Validate and Clear look at the combo at all, not just
    ''' whether it is shown.
    ''' </summary>
    Public WriteOnly Property ShowPhoneType() As Boolean
        Set(value As Boolean)
            mboolShowPhoneType = value

            If value Then
                cbPhoneNumberType.Visibility = Windows.Visibility.Visible
            Else
                cbPhoneNumberType.Visibility = Windows.Visibility.Collapsed
            End If
        End Set
    End Property

    Public WriteOnly Property PhoneTypeWidth() As Decimal
        Set(ByVal value As Decimal)
            cbPhoneNumberType.Width = Convert.ToDouble(value)
        End Set
    End Property

    Public WriteOnly Property PhoneWidth() As Decimal
        Set(ByVal value As Decimal)
            grdMain.Width = Convert.ToDouble(value)
        End Set
    End Property

    ''' <summary>
    ''' Returns 0 when no list has been bound or the list is empty; otherwise returns the combo's
    ''' selected ID converted to the enum.
    ''' </summary>
    Public Property PhoneNumberType() As Enums_SoltaZo.PhoneNumberType
        Get
            If mobjCol_PhoneType Is Nothing Then Return 0
            If mobjCol_PhoneType.Count = 0 Then Return 0

            Return cbPhoneNumberType.SelectedValue
        End Get
        Set(value As Enums_SoltaZo.PhoneNumberType)
            mintPhoneNumberType = value
            Me.cbPhoneNumberType.SelectedValue = CInt(mintPhoneNumberType)
        End Set
    End Property

    Private Sub ucPhone_Loaded(sender As Object, e As Windows.RoutedEventArgs)

    End Sub

    ''' <summary>
    ''' The setter swaps the border between normal and mandatory styles and passes the same state to
    ''' the combo, so both show the error together.
    ''' </summary>
    Public Property Valid() As Boolean
        Get
            Return blnValid
        End Get
        Set(ByVal value As Boolean)
            blnValid = value

            If blnValid Then
                Me.brdMain.Style = Me.FindResource("brdNormal")
            Else
                Me.brdMain.Style = Me.FindResource("brdMandatory")
            End If

            cbPhoneNumberType.Valid = blnValid
        End Set
    End Property

    ''' <summary>
    ''' Resets the tooltip and marks the control valid before checking, so an earlier failure does
    ''' not linger. The joined value must be exactly 11 digits, for example "1"+"555"+"123"+"4567" =
    ''' "15551234567". The combo check runs even after the number fails, so both can be marked.
    ''' </summary>
    Public Function Validate() As Boolean
        Dim blnRet As Boolean = True

        Dim pattern As String = "^\d{11}$"

        Dim result As Match = Regex.Match(txtValue.Text, pattern)

        Me.ToolTip = Nothing
        Valid = True

        If result.Success = False Then
            Valid = False
            blnRet = False
        End If

        If mboolShowPhoneType Then
            If cbPhoneNumberType.Validate = False Then
                Valid = False
                blnRet = False
            End If
        End If

        Return blnRet
    End Function

    ''' <summary>
    ''' The getter returns the joined country, area, prefix and number digits; the extension is
    ''' never part of it.
    ''' </summary>
    Public Property Text() As String
        Get
            Return txtValue.Text
        End Get
        Set(ByVal value As String)
            ' Spaces are removed before the length test; a Nothing value raises an exception here.
            value = value.Replace(" ", "")

            ' txtValue keeps the value as passed, punctuation included, until a LostFocus handler
            ' rebuilds it from the parts.
            txtValue.Text = value

            'Break into parts
            If value.Length = 10 Then
                txtAreaCode.Text = value.Substring(0, 3).Trim
                txtPrefix.Text = value.Substring(3, 3).Trim
                txtNumber.Text = value.Substring(6, 4).Trim
            ElseIf value.Length = 11 Then
                txtCountryCode.Text = value.Substring(0, 1).Trim
                txtAreaCode.Text = value.Substring(1, 3).Trim
                txtPrefix.Text = value.Substring(4, 3).Trim
                txtNumber.Text = value.Substring(7, 4).Trim
            ElseIf value.Length = 12 Then
                txtAreaCode.Text = value.Substring(0, 3).Trim
                txtPrefix.Text = value.Substring(4, 3).Trim
                txtNumber.Text = value.Substring(8, 4).Trim
            ElseIf value.Length = 13 Then
                txtAreaCode.Text = value.Substring(1, 3).Trim
                txtPrefix.Text = value.Substring(5, 3).Trim
                txtNumber.Text = value.Substring(9, 4).Trim
            ElseIf value.Length = 14 Then
                txtCountryCode.Text = value.Substring(0, 1).Trim
                txtAreaCode.Text = value.Substring(2, 3).Trim
                txtPrefix.Text = value.Substring(6, 3).Trim
                txtNumber.Text = value.Substring(10, 4).Trim
            End If
        End Set
    End Property

    ''' <summary>
    ''' Resets the country code to "1" rather than blank; that change fires its TextChanged handler,
    ''' which moves focus to the area code.
    ''' </summary>
    Protected Friend Sub Clear()
        txtCountryCode.Text = "1"
        txtAreaCode.Text = String.Empty
        txtPrefix.Text = String.Empty
        txtNumber.Text = String.Empty
        txtPrefix.Text = String.Empty
        txtExtension.Text = String.Empty
        txtValue.Text = String.Empty

        If mboolShowPhoneType = True Then
            cbPhoneNumberType.SelectedValue = 0
        End If
    End Sub

    Private Sub txtCountryCode_LostFocus(sender As Object, e As Windows.RoutedEventArgs) Handles txtCountryCode.LostFocus
        ' Rebuilds the joined value from the four parts each time a part box loses focus, so Text
        ' and Validate see the latest edits.
        txtValue.Text = txtCountryCode.Text.Trim + txtAreaCode.Text.Trim + txtPrefix.Text.Trim + txtNumber.Text.Trim
    End Sub

    Private Sub txtAreaCode_LostFocus(sender As Object, e As Windows.RoutedEventArgs) Handles txtAreaCode.LostFocus
        txtValue.Text = txtCountryCode.Text.Trim + txtAreaCode.Text.Trim + txtPrefix.Text.Trim + txtNumber.Text.Trim
    End Sub

    Private Sub txtPrefix_LostFocus(sender As Object, e As Windows.RoutedEventArgs) Handles txtPrefix.LostFocus
        txtValue.Text = txtCountryCode.Text.Trim + txtAreaCode.Text.Trim + txtPrefix.Text.Trim + txtNumber.Text.Trim
    End Sub

    ''' <summary>
    ''' Back, Tab and LeftShift are ignored so the user can erase or leave the box without being
    ''' moved on; any other key moves to the extension once four digits are typed and the extension
    ''' is shown.
    ''' </summary>
    Private Sub txtNumber_KeyUp(sender As Object, e As Input.KeyEventArgs) Handles txtNumber.KeyUp
        If e.Key = Key.Back Then

        ElseIf e.Key = Key.Tab Then

        ElseIf e.Key = Key.LeftShift Then

        Else
            If blnShowExtension = True Then
                If txtNumber.Text.Trim.Length = 4 Then
                    txtExtension.Focus()
                End If
            End If
        End If
    End Sub

    Private Sub txtNumber_LostFocus(sender As Object, e As Windows.RoutedEventArgs) Handles txtNumber.LostFocus
        txtValue.Text = txtCountryCode.Text.Trim + txtAreaCode.Text.Trim + txtPrefix.Text.Trim + txtNumber.Text.Trim
    End Sub

    Private Sub ucPhone_GotFocus(sender As Object, e As Windows.RoutedEventArgs) Handles Me.GotFocus
        ' Shows the focus style only while valid, so a mandatory-style border stays visible during
        ' editing.
        If Valid Then
            Me.brdMain.Style = Me.FindResource("brdFocus")
        End If
    End Sub

    Private Sub ucPhone_LostFocus(sender As Object, e As Windows.RoutedEventArgs) Handles Me.LostFocus
        ' Joins the parts again on leaving the whole control, then returns a valid border to its
        ' normal style.
        txtValue.Text = txtCountryCode.Text.Trim + txtAreaCode.Text.Trim + txtPrefix.Text.Trim + txtNumber.Text.Trim

        If Valid Then
            Me.brdMain.Style = Me.FindResource("brdNormal")
        End If
    End Sub

    ''' <summary>
    ''' Clears every part and puts the cursor back at the area code for fresh entry.
    ''' </summary>
    Private Sub tbDelete_MouseLeftButtonDown(sender As Object, e As Windows.Input.MouseButtonEventArgs)
        Clear()
        Me.txtAreaCode.Focus()
    End Sub

    ''' <summary>
    ''' Cancels any typed text that contains a non-digit; the extension box is not wired here, so it
    ''' accepts any characters.
    ''' </summary>
    Private Sub CheckPreviewTextInput(sender As Object, e As Input.TextCompositionEventArgs) Handles txtNumber.PreviewTextInput, txtCountryCode.PreviewTextInput, txtAreaCode.PreviewTextInput, txtPrefix.PreviewTextInput
        Dim objRegex = New Regex("[^0-9]+")
        e.Handled = objRegex.IsMatch(e.Text)
    End Sub

    Private Sub ucPhone_MouseEnter(sender As Object, e As Input.MouseEventArgs) Handles Me.MouseEnter
        ' blnIsEnabled starts False, so the delete button stays hidden on hover until IsEnabled
        ' has been set to True.
        If blnIsEnabled Then
            tbDelete.Visibility = Windows.Visibility.Visible
        End If
    End Sub


    Private Sub ucPhone_MouseLeave(sender As Object, e As Input.MouseEventArgs) Handles Me.MouseLeave
        tbDelete.Visibility = Windows.Visibility.Collapsed
    End Sub

    ''' <summary>
    ''' A single country digit moves focus to the area code; the Nothing check covers the event
    ''' firing before txtAreaCode exists.
    ''' </summary>
    Private Sub txtCountryCode_TextChanged(sender As Object, e As Controls.TextChangedEventArgs) Handles txtCountryCode.TextChanged
        If txtCountryCode.Text.Trim.Length = 1 Then
            If IsNothing(txtAreaCode) = False Then
                txtAreaCode.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' These focus jumps also fire when the Text or PhoneNumber setters fill the boxes in code, not
    ''' only when the user types.
    ''' </summary>
    Private Sub txtAreaCode_TextChanged(sender As Object, e As Controls.TextChangedEventArgs) Handles txtAreaCode.TextChanged
        If txtAreaCode.Text.Length = 3 Then
            txtPrefix.Focus()
        End If
    End Sub

    Private Sub txtPrefix_TextChanged(sender As Object, e As Controls.TextChangedEventArgs) Handles txtPrefix.TextChanged
        If txtPrefix.Text.Length = 3 Then
            txtNumber.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A blank value becomes "1"; a non-blank value is stored without trimming, while the getter
    ''' trims.
    ''' </summary>
    Public Property CountryCode() As String
        Get
            Return txtCountryCode.Text.Trim
        End Get
        Set(value As String)
            If value.Trim.Length = 0 Then
                Me.txtCountryCode.Text = "1"
            Else
                Me.txtCountryCode.Text = value
            End If
        End Set
    End Property

    'txtAreaCode
    Public Property AreaCode() As String
        Get
            Return txtAreaCode.Text.Trim
        End Get
        Set(value As String)
            txtAreaCode.Text = value.Trim
        End Set
    End Property

    ''' <summary>
    ''' The setter accepts only values that are exactly seven characters after trimming, e.g.
    ''' "1234567" becomes prefix "123" and number "4567"; "123-4567" has eight and is ignored.
    ''' </summary>
    Public Property PhoneNumber() As String
        Get
            Return txtPrefix.Text.Trim + txtNumber.Text.Trim
        End Get
        Set(value As String)
            If value.ToString.Trim.Length = 7 Then
                txtPrefix.Text = value.Trim.Substring(0, 3).Trim
                txtNumber.Text = value.Trim.Substring(3, 4).Trim
            End If
        End Set
    End Property

    ''' <summary>
    ''' The stored flag also gates the automatic jump from the line number to the extension in
    ''' txtNumber_KeyUp.
    ''' </summary>
    Public Property ShowExtension() As Boolean
        Get
            Return blnShowExtension
        End Get
        Set(value As Boolean)
            blnShowExtension = value

            If blnShowExtension = True Then
                Me.tbExt.Visibility = Windows.Visibility.Visible
                Me.txtExtension.Visibility = Windows.Visibility.Visible
            Else
                Me.tbExt.Visibility = Windows.Visibility.Collapsed
                Me.txtExtension.Visibility = Windows.Visibility.Collapsed
            End If

        End Set
    End Property

    Public Property Extension() As String
        Get
            Return txtExtension.Text.Trim
        End Get
        Set(value As String)
            txtExtension.Text = value.Trim
        End Set
    End Property

    ''' <summary>
    ''' The getter reads only the area code box, while the setter applies the same state to all five
    ''' boxes.
    ''' </summary>
    Public Property IsReadOnly() As Boolean
        Get
            Return txtAreaCode.IsReadOnly
        End Get
        Set(ByVal value As Boolean)
            If value Then
                txtCountryCode.IsReadOnly = True
                txtAreaCode.IsReadOnly = True
                txtPrefix.IsReadOnly = True
                txtNumber.IsReadOnly = True
                txtExtension.IsReadOnly = True
            Else
                txtCountryCode.IsReadOnly = False
                txtAreaCode.IsReadOnly = False
                txtPrefix.IsReadOnly = False
                txtNumber.IsReadOnly = False
                txtExtension.IsReadOnly = False
            End If

        End Set
    End Property

    ''' <summary>
    ''' Besides enabling the boxes and the layout grid, the stored flag decides whether hovering
    ''' shows the delete button.
    ''' </summary>
    Public Property IsEnabled() As Boolean
        Get
            Return blnIsEnabled
        End Get
        Set(ByVal value As Boolean)
            blnIsEnabled = value
            txtCountryCode.IsEnabled = value
            txtAreaCode.IsEnabled = value
            txtPrefix.IsEnabled = value
            txtNumber.IsEnabled = value
            txtExtension.IsEnabled = value
            Me.grdLayoutRoot.IsEnabled = value

            If blnIsEnabled Then
                Me.brdMain.Style = Me.FindResource("brdNormal")
            Else
                Me.brdMain.Style = Me.FindResource("brdNormal")
            End If
        End Set
    End Property

    ''' <summary>
    ''' These size properties are declared on ucPhone itself and redirect to the inner layout grid,
    ''' so they take effect only through a reference typed as ucPhone; a base-typed reference uses
    ''' the base property.
    ''' </summary>
    Public Property Height() As Double
        Get
            Return Me.grdLayoutRoot.Height
        End Get
        Set(ByVal value As Double)
            Me.grdLayoutRoot.Height = value
        End Set
    End Property

    Public Property MinHeight() As Double
        Get
            Return Me.grdLayoutRoot.MinHeight
        End Get
        Set(ByVal value As Double)
            Me.grdLayoutRoot.MinHeight = value
        End Set
    End Property

    Public Property MaxHeight() As Double
        Get
            Return Me.grdLayoutRoot.MaxHeight
        End Get
        Set(ByVal value As Double)
            Me.grdLayoutRoot.MaxHeight = value
        End Set
    End Property

    'Width properties
    Public Property Width() As Double
        Get
            Return Me.grdLayoutRoot.Width
        End Get
        Set(ByVal value As Double)
            Me.grdLayoutRoot.Width = value
        End Set
    End Property

    Public Property MinWidth() As Double
        Get
            Return Me.grdLayoutRoot.MinWidth
        End Get
        Set(ByVal value As Double)
            Me.grdLayoutRoot.MinWidth = value
        End Set
    End Property

    Public Property MaxWidth() As Double
        Get
            Return Me.grdLayoutRoot.MaxWidth
        End Get
        Set(ByVal value As Double)
            Me.grdLayoutRoot.MaxWidth = value
        End Set
    End Property

    ''' <summary>
    ''' Applies the weight to the area code, prefix, number and extension boxes; the country code
    ''' box keeps its own.
    ''' </summary>
    Public Property FontWeight As FontWeight
        Get
            Return Nothing
        End Get
        Set(ByVal value As FontWeight)
            txtAreaCode.FontWeight = value
            txtPrefix.FontWeight = value
            txtNumber.FontWeight = value
            txtExtension.FontWeight = value
        End Set
    End Property

    ''' <summary>
    ''' The getter reports the line number box's brush as the control's foreground; the setter skips
    ''' the country code box.
    ''' </summary>
    Public Property Foreground As Brush
        Get
            Return txtNumber.Foreground
        End Get
        Set(ByVal value As Brush)
            txtAreaCode.Foreground = value
            txtPrefix.Foreground = value
            txtNumber.Foreground = value
            txtExtension.Foreground = value
        End Set
    End Property

End Class
