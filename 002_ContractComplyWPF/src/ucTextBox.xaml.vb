' Wraps a WPF TextBox (txtCustom) in a bordered layout (brdMain, grdLayoutRoot) as a reusable
' input control that passes many TextBox members through and adds field validation. Validate sends
' the current text to one private checker, stores the outcome in Valid, and Valid's setter
' switches brdMain between the brdNormal and brdMandatory styles. The focus handlers read the same
' flag: they show brdFocus only while the content is valid and restore the validation style on
' leaving. They also open and close the atAdvancedTooltip popup when it has text. The credit card
' check records the detected card type in CreditCardType, and NumericOnly and DisablePaste attach
' input filters when set True.
Imports System.Text.RegularExpressions
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Documents
Imports System.Windows.Input
Imports System.Windows.Media

Partial Public Class ucTextBox
    Dim intIconType As Integer
    ''' <summary>
    ''' Read by the GotFocus handler; when True, all text is selected each time the inner box gains
    ''' focus.
    ''' </summary>
    Dim blnSelectAllOnFocus As Boolean
    ''' <summary>
    ''' Copy of the last value set through AdvanceToolTip. The ToolTip setter writes the popup text
    ''' directly and does not update this field, so AdvanceToolTip can return an older value than
    ''' ToolTip.
    ''' </summary>
    Dim strAdvanceToolTip As String
    'Assign credit card type when do validate
    Dim intCreditCardType As RC_Common.Enums_SoltaZo.CardType


    Private Sub ucTextBox_Loaded(sender As Object, e As RoutedEventArgs)

    End Sub

    ''' <summary>
    ''' Hides the inherited IsEnabled and enables or disables both the layout grid and the inner
    ''' TextBox; the getter reports only the TextBox's state. Either value resets the border to
    ''' brdNormal, which removes any brdMandatory marking left by a failed Validate.
    ''' </summary>
    Public Property IsEnabled As Boolean
        Get
            Return txtCustom.IsEnabled
        End Get
        Set(value As Boolean)
            grdLayoutRoot.IsEnabled = value
            txtCustom.IsEnabled = value

            If value = True Then
                brdMain.Style = Me.FindResource("brdNormal")
            Else
                brdMain.Style = Me.FindResource("brdNormal")
            End If
        End Set
    End Property

    Public Property SelectAllOnFocus As Boolean
        Get
            Return blnSelectAllOnFocus
        End Get
        Set(value As Boolean)
            blnSelectAllOnFocus = value
        End Set
    End Property

    ''' <summary>
    ''' Empties the text, removes any tooltip attached directly to the inner TextBox and resets the
    ''' border. The stored Valid flag is left as it was, so after a failed Validate the next
    ''' LostFocus applies brdMandatory again.
    ''' </summary>
    Public Sub Clear()
        txtCustom.Text = ""
        ToolTipService.SetToolTip(txtCustom, Nothing)
        brdMain.Style = Me.FindResource("brdNormal")
    End Sub

    ''' <summary>
    ''' Hides the inherited ToolTip with a String held in the atAdvancedTooltip popup; GotFocus
    ''' opens that popup only when this text is non-empty.
    ''' </summary>
    Public Property ToolTip As String
        Get
            Return atAdvancedTooltip.Text
        End Get
        Set(value As String)
            atAdvancedTooltip.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Stores the text in strAdvanceToolTip and also pushes it into the popup text that ToolTip
    ''' reads and writes.
    ''' </summary>
    Public Property AdvanceToolTip As String
        Get
            Return strAdvanceToolTip
        End Get
        Set(value As String)
            strAdvanceToolTip = value
            atAdvancedTooltip.Text = strAdvanceToolTip
        End Set
    End Property

    ''' <summary>
    ''' Selects the rule Validate applies; each value maps to exactly one private checker.
    ''' </summary>
    Public Enum ValidationTypes
        None
        Dec
        Email
        LoginID
        NoSpecialCharacters
        Numeric
        MultipleEmail
        LastSix_VIN
        Phone
        Zip
        SSN
        CVV
        CreditCard
        AlphaNumberic
    End Enum

    ''' <summary>
    ''' Runs the chosen checker against the current text and assigns the result to Valid, so calling
    ''' this is what switches the border to brdMandatory on failure or back to brdNormal on success.
    ''' None only requires non-blank text: '   ' fails and ' a ' passes.
    ''' </summary>
    Public Function Validate(pintValidationType As ValidationTypes) As Boolean
        Dim blnValid As Boolean = True

        Select Case pintValidationType
            Case ValidationTypes.None
                If txtCustom.Text.Trim().Length > 0 Then
                    blnValid = True
                Else
                    blnValid = False
                End If
            Case ValidationTypes.Dec
                blnValid = DecimalValidate()
            Case ValidationTypes.Email
                blnValid = EmailValidate()
            Case ValidationTypes.LoginID
                blnValid = LoginIDValidate()
            Case ValidationTypes.NoSpecialCharacters
                blnValid = NoSpecialCharactersValidate()
            Case ValidationTypes.Numeric
                blnValid = NumericOnlyValidate()
            Case ValidationTypes.MultipleEmail
                blnValid = MultiEmailValidate()
            Case ValidationTypes.LastSix_VIN
                blnValid = LastSix_VIN()
            Case ValidationTypes.Phone
                blnValid = PhoneValidate()
            Case ValidationTypes.Zip
                blnValid = ZipCodeValidate()
            Case ValidationTypes.SSN
                blnValid = SSNValidate()
            Case ValidationTypes.CVV
                blnValid = CVVValidate()
            Case ValidationTypes.CreditCard
                blnValid = CreditCardNumberValidate()
            Case ValidationTypes.AlphaNumberic
                blnValid = AlphaNumbericValidate()
        End Select

        Valid = blnValid

        Return blnValid
    End Function

    ''' <summary>
    ''' Set by CreditCardNumberValidate, which resets it to 0 at the start of each check and sets
    ''' VISA, Master, Amex or Discover only when the number passes; callers may also assign any
    ''' value.
    ''' </summary>
    Public Property CreditCardType() As RC_Common.Enums_SoltaZo.CardType      'Store the type of card
        Get
            Return intCreditCardType
        End Get
        Set(ByVal value As RC_Common.Enums_SoltaZo.CardType)

            intCreditCardType = value
        End Set
    End Property

    ''' <summary>
    ''' Backing flag for Valid. It starts False, so focusing and then leaving the box before any
    ''' Validate or Valid assignment shows brdMandatory, and GotFocus skips brdFocus until it
    ''' becomes True.
    ''' </summary>
    Dim isValid As Boolean
    ''' <summary>
    ''' Assigning Valid directly also restyles the border, so callers can mark a field invalid or
    ''' valid without running a checker.
    ''' </summary>
    Public Property Valid As Boolean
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

    Public Property Text As String
        Get
            Return txtCustom.Text
        End Get
        Set(value As String)
            txtCustom.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Hides the inherited Focus, forwards to the inner TextBox and returns whether that box took
    ''' keyboard focus.
    ''' </summary>
    Public Function Focus() As Boolean
        If Me.txtCustom.Focus = True Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Setting True attaches txtCustom_PreviewTextInput, which drops typed non-digit input. Setting
    ''' False does not detach a handler that is already attached, and setting True again attaches
    ''' another copy.
    ''' </summary>
    Public WriteOnly Property NumericOnly As Boolean
        Set(value As Boolean)
            If value = True Then
                AddHandler txtCustom.PreviewTextInput, New System.Windows.Input.TextCompositionEventHandler(AddressOf txtCustom_PreviewTextInput)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Setting True adds a command binding whose handler marks executed Paste commands as handled;
    ''' setting False does not remove that binding.
    ''' </summary>
    Public WriteOnly Property DisablePaste As Boolean
        Set(value As Boolean)
            If value = True Then
                txtCustom.CommandBindings.Add(New System.Windows.Input.CommandBinding(System.Windows.Input.ApplicationCommands.Paste, New System.Windows.Input.ExecutedRoutedEventHandler(AddressOf sb_Paste)))
            End If
        End Set
    End Property

    Private Sub sb_Paste(ByVal sender As Object, ByVal e As System.Windows.Input.ExecutedRoutedEventArgs)
        e.Handled = True
    End Sub

    Public Property TextWrapping As TextWrapping
        Get
            Return txtCustom.TextWrapping
        End Get
        Set(value As TextWrapping)
            txtCustom.TextWrapping = value
        End Set
    End Property

    Public Property TextAlignment As TextAlignment
        Get
            Return txtCustom.TextAlignment
        End Get
        Set(value As TextAlignment)
            txtCustom.TextAlignment = value
        End Set
    End Property

    Public Property VerticalContentAlignment As VerticalAlignment
        Get
            Return txtCustom.VerticalContentAlignment
        End Get
        Set(value As VerticalAlignment)
            txtCustom.VerticalContentAlignment = value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes the same inner TextBox property as VerticalContentAlignment, so the two
    ''' names are interchangeable.
    ''' </summary>
    Public Property TextVerticalContentAlignment As VerticalAlignment
        Get
            Return txtCustom.VerticalContentAlignment
        End Get
        Set(value As VerticalAlignment)
            txtCustom.VerticalContentAlignment = value
        End Set
    End Property

    ''' <summary>
    ''' Targets the inner TextBox's VerticalAlignment. VB names are case-insensitive, so this
    ''' declaration also hides the inherited VerticalAlignment.
    ''' </summary>
    Public Property verticalalignment As VerticalAlignment
        Get
            Return txtCustom.VerticalAlignment
        End Get
        Set(value As VerticalAlignment)
            txtCustom.VerticalAlignment = value
        End Set
    End Property


    Public Property HorizontalAlignment As HorizontalAlignment
        Get
            Return txtCustom.HorizontalAlignment
        End Get
        Set(value As HorizontalAlignment)
            txtCustom.HorizontalAlignment = value
        End Set
    End Property

    Public Property IsReadOnly As Boolean
        Get
            Return txtCustom.IsReadOnly
        End Get
        Set(value As Boolean)
            txtCustom.IsReadOnly = value
        End Set
    End Property

    Public Property AcceptsReturn As Boolean
        Get
            Return txtCustom.AcceptsReturn
        End Get
        Set(value As Boolean)
            txtCustom.AcceptsReturn = value
        End Set
    End Property

    Public Property AcceptsTab As Boolean
        Get
            Return txtCustom.AcceptsTab
        End Get
        Set(value As Boolean)
            txtCustom.AcceptsTab = value
        End Set
    End Property

    Public Property MaxLength As Integer
        Get
            Return txtCustom.MaxLength
        End Get
        Set(value As Integer)
            txtCustom.MaxLength = value
        End Set
    End Property

    ''' <summary>
    ''' When set through a ucTextBox reference, Height, MinHeight, MaxHeight, Width, MinWidth and
    ''' MaxWidth size grdLayoutRoot rather than the control's own FrameworkElement size.
    ''' </summary>
    Public Property Height As Double
        Get
            Return grdLayoutRoot.Height
        End Get
        Set(value As Double)
            grdLayoutRoot.Height = value
        End Set
    End Property

    Public Property MinHeight As Double
        Get
            Return grdLayoutRoot.MinHeight
        End Get
        Set(value As Double)
            grdLayoutRoot.MinHeight = value
        End Set
    End Property

    Public Property MaxHeight As Double
        Get
            Return grdLayoutRoot.MaxHeight
        End Get
        Set(value As Double)
            grdLayoutRoot.MaxHeight = value
        End Set
    End Property

    Public Property Width As Double
        Get
            Return grdLayoutRoot.Width
        End Get
        Set(value As Double)
            grdLayoutRoot.Width = value
        End Set
    End Property

    Public Property MinWidth As Double
        Get
            Return grdLayoutRoot.MinWidth
        End Get
        Set(value As Double)
            grdLayoutRoot.MinWidth = value
        End Set
    End Property

    Public Property MaxWidth As Double
        Get
            Return grdLayoutRoot.MaxWidth
        End Get
        Set(value As Double)
            grdLayoutRoot.MaxWidth = value
        End Set
    End Property

    ''' <summary>
    ''' Runs three stages, and any of them can return False: a layout check on the trimmed text, the
    ''' Luhn checksum, then a prefix check that names the card type.
    ''' </summary>
    Private Function CreditCardNumberValidate() As Boolean
        Dim rgxFormat, rgxLuhn As String
        Dim rgxMatch As Match
        Dim strCardDigits As String

        ' Cleared before any check, so a failed validation never keeps the type from an earlier
        ' valid number.
        CreditCardType = 0

        ' Reads a four-digit prefix into one of the named groups and captures an optional space or
        ' dash after it as group 1. Conditionals on the matched group then set the remaining
        ' digits: DinersClub needs 6 and 4 more (14 total), AmericanExpress 6 and 5 (15), and
        ' anything else three blocks of 4 (16). The back-reference \1 makes every later separator
        ' equal the first, so '1234 5678-9012 3456' fails. The Visa group accepts any four digits
        ' and is tried first, so a 15-digit number matches only after backtracking into the
        ' AmericanExpress branch.
        rgxFormat = "^(?:(?<Visa>[0-9]\d{3})|(?<Mastercard>5[1-5]\d{2})|(?<Discover>6011)|(?<DinersClub>(?:3[68]\d{2})|(?:30[0-5]\d))|(?<AmericanExpress>3[47]\d{2}))([ -]?)(?(DinersClub)(?:\d{6}\1\d{4})|(?(AmericanExpress)(?:\d{6}\1\d{5})|(?:\d{4}\1\d{4}\1\d{4})))$"
        rgxMatch = Regex.Match(txtCustom.Text.Trim(), rgxFormat)
        If Not rgxMatch.Success Then
            Return False
        End If

        If Not PassesLuhnTest(txtCustom.Text.Trim()) Then            'If does not clear the luhn test return false
            Return False
        End If

        ' The type patterns accept digits only and see the trimmed text with any spaces or dashes
        ' removed, so a separated number sets the same card type as an unseparated one. The prefixes
        ' 4, 51-55, 34/37 and 6011/65 do not overlap, so the order of these checks does not change
        ' the result.
        strCardDigits = txtCustom.Text.Trim().Replace("-", "").Replace(" ", "")
        rgxFormat = "^4[0-9]{12}(?:[0-9]{3})?$"         'Check for Visa
        rgxMatch = Regex.Match(strCardDigits, rgxFormat)
        If rgxMatch.Success Then
            CreditCardType = RC_Common.Enums_SoltaZo.CardType.VISA
            Return True
        End If

        rgxFormat = "^5[1-5][0-9]{14}$"         'Check for MasterCard
        rgxMatch = Regex.Match(strCardDigits, rgxFormat)
        If rgxMatch.Success Then
            CreditCardType = RC_Common.Enums_SoltaZo.CardType.Master
            Return True
        End If

        rgxFormat = "^3[47][0-9]{13}$"         'Check for American Express
        rgxMatch = Regex.Match(strCardDigits, rgxFormat)
        If rgxMatch.Success Then
            CreditCardType = RC_Common.Enums_SoltaZo.CardType.Amex
            Return True
        End If

        rgxFormat = "^6(?:011|5[0-9]{2})[0-9]{12}$"         'Check for Discover
        rgxMatch = Regex.Match(strCardDigits, rgxFormat)
        If rgxMatch.Success Then
            CreditCardType = RC_Common.Enums_SoltaZo.CardType.Discover
            Return True
        End If

        ' Reached by numbers that pass the layout and Luhn checks but fit none of the prefixes
        ' above, such as a 14-digit number starting with 36; they fail with CreditCardType still
        ' 0.
        Return False    'Did not match any cards
    End Function

    ''' <summary>
    ''' Computes the Luhn checksum. Starting from the rightmost digit, every second digit is doubled
    ''' and reduced by 9 when it exceeds 9, and the number passes when the sum is a multiple of 10.
    ''' For 79927398713, the doubled digits 1, 8, 3, 2 and 9 become 2, 7, 6, 4 and 9, the total is
    ''' 70, and 70 Mod 10 = 0 returns True.
    ''' </summary>
    Private Function PassesLuhnTest(ByVal cardNumber As String) As Boolean
        ' Strip dashes and spaces from the string.
        cardNumber = cardNumber.Replace("-", "").Replace(" ", "")

        ' Convert the card number into an array of integers.
        Dim digits As Integer() = New Integer(cardNumber.Length - 1) {}
        For i As Integer = 0 To cardNumber.Length - 1
            ' Int32.Parse throws on a character that is not a digit; the only caller passes text
            ' that has already matched the layout regex.
            digits(i) = Int32.Parse(cardNumber.Substring(i, 1))
        Next

        Dim sum As Integer = 0
        Dim doubleDigit As Boolean = False
        ' doubleDigit starts False, so the check digit at the far right is added unchanged and
        ' doubling begins with the second digit from the right.
        For i As Integer = digits.Length - 1 To 0 Step -1
            If doubleDigit Then
                digits(i) *= 2

                If digits(i) > 9 Then
                    digits(i) -= 9
                End If
            End If

            sum += digits(i)
            doubleDigit = Not doubleDigit
        Next


        Return sum Mod 10 = 0
    End Function

    ''' <summary>
    ''' Requires exactly ten digits with no spaces, dashes or brackets. The text is not trimmed, so
    ''' a trailing space fails.
    ''' </summary>
    Private Function PhoneValidate() As Boolean
        Dim strRegexExpression As String
        Dim rgxMatch As Match

        strRegexExpression = "^\d{10}$"
        rgxMatch = Regex.Match(Me.txtCustom.Text, strRegexExpression)

        If rgxMatch.Success Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Accepts five digits, or five digits followed by a dash and four more, such as 12345 or
    ''' 12345-6789; the text is not trimmed.
    ''' </summary>
    Private Function ZipCodeValidate() As Boolean
        Dim strRegexExpression As String
        Dim rgxMatch As Match

        strRegexExpression = "^\d{5}(-\d{4})?$"
        rgxMatch = Regex.Match(Me.txtCustom.Text, strRegexExpression)

        If rgxMatch.Success Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Passes the trimmed text to the shared library, unlike MultipleEmail, which applies
    ''' EmailMatch to each untrimmed entry.
    ''' </summary>
    Private Function EmailValidate() As Boolean
        EmailValidate = CCSharedLibrary.EmailValidate(txtCustom.Text.Trim())
    End Function

    ''' <summary>
    ''' Requires 5 to 50 characters from the bracket class. The text is untrimmed, so a leading or
    ''' trailing space fails.
    ''' </summary>
    Private Function LoginIDValidate() As Boolean
        Dim strRegexExpression As String
        Dim rgxMatch As Match

        strRegexExpression = "^[A-Z,a-z,0-9,-,_]{5,50}$"
        rgxMatch = Regex.Match(Me.txtCustom.Text, strRegexExpression)

        If rgxMatch.Success Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Passes when the text contains none of # $ % ^ &amp; * ( ) or an apostrophe; empty text
    ''' passes.
    ''' </summary>
    Private Function NoSpecialCharactersValidate() As Boolean
        Dim strRegexExpression As String
        Dim rgxMatch As Match

        strRegexExpression = "^(a-z|A-Z|0-9)*[^#$%^&*()']*$"
        rgxMatch = Regex.Match(Me.txtCustom.Text, strRegexExpression)

        If rgxMatch.Success Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Allows only letters A to Z in either case and digits. The * quantifier lets empty text pass.
    ''' </summary>
    Private Function AlphaNumbericValidate() As Boolean
        Dim strRegexExpression As String
        Dim rgxMatch As Match

        strRegexExpression = "^[a-zA-Z0-9]*$"
        rgxMatch = Regex.Match(Me.txtCustom.Text, strRegexExpression)

        If rgxMatch.Success Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Allows up to 50 digits after trimming, and zero digits as well, so blank text passes.
    ''' </summary>
    Private Function NumericOnlyValidate() As Boolean
        Dim strRegexExpression As String
        Dim rgxMatch As Match

        strRegexExpression = "^\d{0,50}$"
        rgxMatch = Regex.Match(Me.txtCustom.Text.Trim, strRegexExpression)

        If rgxMatch.Success Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Accepts any run of one or more ASCII digits, with no length limit and no trimming.
    ''' </summary>
    Private Function CVVValidate() As Boolean
        Dim strRegexExpression As String
        Dim rgxMatch As Match

        strRegexExpression = "^[0-9]+$"
        rgxMatch = Regex.Match(Me.txtCustom.Text, strRegexExpression)

        If rgxMatch.Success Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' The length test uses the trimmed text but the regex sees the raw text, so a value passes
    ''' only as exactly 4 or 9 digits with nothing around them. For example, 1234 and 123456789
    ''' pass; 12-34 fails the length test; ' 1234' passes the length test but fails the regex on its
    ''' leading space.
    ''' </summary>
    Private Function SSNValidate() As Boolean
        'Last four digits of the SSN / Full SSN
        Dim strRegexExpression As String
        Dim rgxMatch As Match

        'Only 4 or 9 digits, without dash
        If Me.txtCustom.Text.Trim.Length = 4 Or Me.txtCustom.Text.Trim.Length = 9 Then

        Else
            SSNValidate = False
            Exit Function
        End If

        strRegexExpression = "^\d{0,9}$"
        rgxMatch = Regex.Match(Me.txtCustom.Text, strRegexExpression)

        If rgxMatch.Success Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Checks only that the trimmed text is six characters long and does not test the characters
    ''' themselves, so 'AB12 9' passes.
    ''' </summary>
    Private Function LastSix_VIN() As Boolean
        If Me.txtCustom.Text.Trim.Length <> 6 Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Requires one or more digits with an optional fraction of one or two digits: 12, 12.5 and
    ''' 12.50 pass, while 12., .5 and 12.345 fail.
    ''' </summary>
    Private Function DecimalValidate() As Boolean
        Dim strRegexExpression As String
        Dim rgxMatch As Match

        strRegexExpression = "^\d+(\.\d{1,2})?$"
        rgxMatch = Regex.Match(Me.txtCustom.Text, strRegexExpression)

        If rgxMatch.Success Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Function MultiEmailValidate()
        Dim str() As String
        Dim blnValid As Boolean = True

        If Me.txtCustom.Text.Length > 0 AndAlso Me.txtCustom.Text.Substring(Me.txtCustom.Text.Length - 1, 1) = ";" Then
            Me.txtCustom.Text = Me.txtCustom.Text.Remove(Me.txtCustom.Text.Length - 1)
        End If

        If Me.txtCustom.Text.Contains(";") Then
            str = Me.txtCustom.Text.Split(";"c)

            ' Eleven or more parts fail without any address being checked.
            If str.Length > 10 Then
                blnValid = False
            Else
                For Each item In str
                    If EmailMatch(item) = False Then
                        blnValid = False
                    End If
                Next
            End If
        Else
            If EmailMatch(Me.txtCustom.Text) = False Then
                blnValid = False
            End If
        End If

        Return blnValid
    End Function

    Private Function EmailMatch(ByVal pstrEmailAddress As String) As Boolean
        Dim rgxMatch As Match
        Dim strRegexExpression As String

        strRegexExpression = "^[a-zA-Z0-9][\w\.-]*[a-zA-Z0-9]@[a-zA-Z0-9][\w\.-]*[a-zA-Z0-9]\.[a-zA-Z][a-zA-Z\.]*[a-zA-Z]$"
        rgxMatch = Regex.Match(pstrEmailAddress, strRegexExpression)

        If rgxMatch.Success Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Applies the focus style only while Valid is True, so a field marked invalid keeps
    ''' brdMandatory while the user edits it. The advanced tooltip popup opens only when it has
    ''' text.
    ''' </summary>
    Private Sub txtCustom_GotFocus(sender As Object, e As RoutedEventArgs) Handles txtCustom.GotFocus
        If Valid = True Then
            brdMain.Style = Me.FindResource("brdFocus")
        End If

        If atAdvancedTooltip.Text.Length > 0 Then
            atAdvancedTooltip.IsOpen = True
        End If

        If blnSelectAllOnFocus Then
            txtCustom.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Re-applies the border from the stored flag rather than validating again, so text typed since
    ''' the last Validate does not change the border.
    ''' </summary>
    Private Sub txtCustom_LostFocus(sender As Object, e As RoutedEventArgs) Handles txtCustom.LostFocus
        If Valid = True Then
            brdMain.Style = Me.FindResource("brdNormal")
        Else
            brdMain.Style = Me.FindResource("brdMandatory")
        End If

        If atAdvancedTooltip.Text.Length > 0 Then
            atAdvancedTooltip.IsOpen = False
        End If
    End Sub

    Public Sub AppendText(textData As String)
        Me.txtCustom.AppendText(textData)
    End Sub

    Public Function GetCharacterIndexFromLineIndex(lineIndex As Integer) As Integer
        Return Me.txtCustom.GetCharacterIndexFromLineIndex(lineIndex)
    End Function

    Public Function GetCharacterIndexFromPoint(point As Point, snapToText As Boolean) As Integer
        Return Me.txtCustom.GetCharacterIndexFromPoint(point, snapToText)
    End Function

    Public Function GetFirstVisibleLineIndex() As Integer
        Return Me.txtCustom.GetFirstVisibleLineIndex()
    End Function

    Public Function GetLastVisibleLineIndex() As Integer
        Return Me.txtCustom.GetLastVisibleLineIndex()
    End Function

    Public Function GetLineIndexFromCharacterIndex(charIndex As Integer) As Integer
        Return Me.txtCustom.GetLineIndexFromCharacterIndex(charIndex)
    End Function

    Public Function GetLineLength(lineIndex As Integer) As Integer
        Return Me.txtCustom.GetLineLength(lineIndex)
    End Function

    Public Function GetLineText(lineIndex As Integer) As String
        Return Me.txtCustom.GetLineText(lineIndex)
    End Function

    Public Sub ScrollToEnd()
        Me.txtCustom.ScrollToEnd()
    End Sub

    Public Sub ScrollToHome()
        Me.txtCustom.ScrollToHome()
    End Sub

    Public Sub ScrollToHorizontalOffset(offset As Double)
        Me.txtCustom.ScrollToHorizontalOffset(offset)
    End Sub

    Public Sub ScrollToLine(lineIndex As Integer)
        Me.txtCustom.ScrollToLine(lineIndex)
    End Sub

    Public Sub ScrollToVerticalOffset(offset As Double)
        Me.txtCustom.ScrollToVerticalOffset(offset)
    End Sub

    Public Sub SelectText(start As Integer, length As Integer)
        Me.txtCustom.Select(start, length)
    End Sub

    ''' <summary>
    ''' Declared without a type, so it returns Object holding the inner TextBox's Double offset.
    ''' </summary>
    Public ReadOnly Property VerticalOffset
        Get
            Return Me.txtCustom.VerticalOffset
        End Get
    End Property

    Public Property UndoLimit() As Integer
        Get
            Return Me.txtCustom.UndoLimit
        End Get
        Set(ByVal value As Integer)
            Me.txtCustom.UndoLimit = value
        End Set
    End Property

    Public ReadOnly Property Typography() As Typography
        Get
            Return Me.txtCustom.Typography
        End Get
    End Property

    Public Property TextDecorations() As TextDecorationCollection
        Get
            Return Me.txtCustom.TextDecorations
        End Get
        Set(ByVal value As TextDecorationCollection)
            Me.txtCustom.TextDecorations = value
        End Set
    End Property

    Public ReadOnly Property SpellCheck() As SpellCheck
        Get
            Return Me.txtCustom.SpellCheck
        End Get
    End Property

    Public Property SelectionStart() As Integer
        Get
            Return Me.txtCustom.SelectionStart
        End Get
        Set(ByVal value As Integer)
            Me.txtCustom.SelectionStart = value
        End Set
    End Property

    Public Property SelectionOpacity() As Double
        Get
            Return Me.txtCustom.SelectionOpacity
        End Get
        Set(ByVal value As Double)
            Me.txtCustom.SelectionOpacity = value
        End Set
    End Property

    Public Property SelectionLength() As Integer
        Get
            Return Me.txtCustom.SelectionLength
        End Get
        Set(ByVal value As Integer)
            Me.txtCustom.SelectionLength = value
        End Set
    End Property

    Public Property SelectionBrush() As Brush
        Get
            Return Me.txtCustom.SelectionBrush
        End Get
        Set(ByVal value As Brush)
            Me.txtCustom.SelectionBrush = value
        End Set
    End Property

    Public Sub SelectAll()
        Me.txtCustom.SelectAll()
    End Sub

    Public Property SelectedText() As String
        Get
            Return Me.txtCustom.SelectedText
        End Get
        Set(ByVal value As String)
            Me.txtCustom.SelectedText = value
        End Set
    End Property

    Public Property Padding() As Thickness
        Get
            Return txtCustom.Padding
        End Get
        Set(ByVal value As Thickness)
            txtCustom.Padding = value
        End Set
    End Property

    Public Property MinLines As Integer
        Get
            Return Me.txtCustom.MinLines
        End Get
        Set(value As Integer)
            Me.txtCustom.MinLines = value
        End Set
    End Property

    Public Property MaxLines As Integer
        Get
            Return Me.txtCustom.MaxLines
        End Get
        Set(value As Integer)
            Me.txtCustom.MaxLines = value
        End Set
    End Property

    Public ReadOnly Property LineCount() As Integer
        Get
            Return Me.txtCustom.LineCount
        End Get
    End Property

    Public Property InputScope() As InputScope
        Get
            Return Me.txtCustom.InputScope()
        End Get
        Set(ByVal value As InputScope)
            Me.txtCustom.InputScope = value
        End Set
    End Property

    Public ReadOnly Property InputBindings() As InputBindingCollection
        Get
            Return Me.txtCustom.InputBindings
        End Get
    End Property

    Public Property HorizontalScrollBarVisibility() As ScrollBarVisibility
        Get
            Return Me.txtCustom.HorizontalScrollBarVisibility()
        End Get
        Set(ByVal value As ScrollBarVisibility)
            Me.txtCustom.HorizontalScrollBarVisibility = value
        End Set
    End Property

    Public Property VerticalScrollBarVisibility() As ScrollBarVisibility
        Get
            Return Me.txtCustom.VerticalScrollBarVisibility()
        End Get
        Set(ByVal value As ScrollBarVisibility)
            Me.txtCustom.VerticalScrollBarVisibility = value
        End Set
    End Property

    Public ReadOnly Property HorizontalOffset() As Double
        Get
            Return Me.txtCustom.HorizontalOffset
        End Get
    End Property

    Public Property Foreground() As Brush
        Get
            Return Me.txtCustom.Foreground
        End Get
        Set(ByVal value As Brush)
            Me.txtCustom.Foreground = value
        End Set
    End Property

    Public Property ForceCursor() As Boolean
        Get
            Return Me.txtCustom.ForceCursor
        End Get
        Set(ByVal value As Boolean)
            Me.txtCustom.ForceCursor = value
        End Set
    End Property

    Public Property FontWeight() As FontWeight
        Get
            Return Me.txtCustom.FontWeight
        End Get
        Set(ByVal value As FontWeight)
            Me.txtCustom.FontWeight = value
        End Set
    End Property


    ''' <summary>
    ''' Paints both the inner TextBox and grdTextArea so the area around the text matches; the
    ''' getter returns only the TextBox's brush.
    ''' </summary>
    Public Property Background() As Brush
        Get
            Return Me.txtCustom.Background
        End Get
        Set(ByVal value As Brush)
            Me.txtCustom.Background = value
            Me.grdTextArea.Background = value
        End Set
    End Property

    ''' <summary>
    ''' Hides the inherited Style: it gets and sets the inner TextBox's style and leaves both the
    ''' user control's own Style and brdMain's border styles untouched.
    ''' </summary>
    Public Property Style() As Style
        Get
            Return txtCustom.Style()
        End Get
        Set(ByVal value As Style)
            txtCustom.Style() = value
        End Set
    End Property

    Public Property FontStyle() As FontStyle
        Get
            Return Me.txtCustom.FontStyle
        End Get
        Set(ByVal value As FontStyle)
            Me.txtCustom.FontStyle = value
        End Set
    End Property

    Public Property FontStretch() As FontStretch
        Get
            Return Me.txtCustom.FontStretch
        End Get
        Set(ByVal value As FontStretch)
            Me.txtCustom.FontStretch = value
        End Set
    End Property

    Public Property FontSize() As Double
        Get
            Return Me.txtCustom.FontSize
        End Get
        Set(ByVal value As Double)
            Me.txtCustom.FontSize = value
        End Set
    End Property

    Public Property FontFamily() As FontFamily
        Get
            Return Me.txtCustom.FontFamily
        End Get
        Set(ByVal value As FontFamily)
            Me.txtCustom.FontFamily = value
        End Set
    End Property

    Public Property FlowDirection() As FlowDirection
        Get
            Return Me.txtCustom.FlowDirection
        End Get
        Set(ByVal value As FlowDirection)
            Me.txtCustom.FlowDirection = value
        End Set
    End Property

    Public Property AutoWordSelection() As Boolean
        Get
            Return Me.txtCustom.AutoWordSelection
        End Get
        Set(ByVal value As Boolean)
            Me.txtCustom.AutoWordSelection = value
        End Set
    End Property


    ''' <summary>
    ''' Re-raised from the inner TextBox with this control as the sender, so handlers receive the
    ''' ucTextBox rather than txtCustom. The trailing-semicolon removal in MultiEmailValidate also
    ''' raises it.
    ''' </summary>
    Public Event TextChanged(ByVal sender As Object, ByVal e As TextChangedEventArgs)

    Private Sub txtCustom_TextChanged(ByVal sender As Object, ByVal e As TextChangedEventArgs) Handles txtCustom.TextChanged
        RaiseEvent TextChanged(Me, e)
    End Sub

    ''' <summary>
    ''' Sets Handled to True when the typed text contains any character outside 0-9, which discards
    ''' the whole input: '7' is accepted, while 'a' or '7a' is dropped. Pasted text and values
    ''' assigned through Text do not pass through this handler.
    ''' </summary>
    Private Sub txtCustom_PreviewTextInput(ByVal sender As Object, ByVal e As TextCompositionEventArgs)
        ' Set e.Handled to TRUE for invalid entry.
        Dim regex As New Regex("[^0-9]+")
        e.Handled = regex.IsMatch(e.Text)
    End Sub
End Class
