' Wraps an inner text control (txtCustom) in a styled border (brdMain) and forwards content, text,
' layout, drop-down and spell-check settings straight to it. IsEnabled and Valid keep their own
' flags here. IsEnabled also passes its value on to the inner control, and Valid switches the
' border between the normal and mandatory styles. The focus handlers on the control itself then
' move the border between the focus and normal styles.
Imports System.Windows

Partial Public Class ucMultiLineText
    ''' <summary>
    ''' Both flags start False, and the getters return these flags rather than reading txtCustom
    ''' back.
    ''' </summary>
    Private blnIsEnabled As Boolean
    Private blnIsValid As Boolean

#Region "Properties"

    Public Property Content As Object
        Get
            Return txtCustom.Content
        End Get
        Set(value As Object)
            txtCustom.Content = value
        End Set
    End Property

    Public Property DataContext As Object
        Get
            Return txtCustom.DataContext
        End Get
        Set(value As Object)
            txtCustom.DataContext = value
        End Set
    End Property

    Public Property DropDownHeight As Double
        Get
            Return txtCustom.DropDownHeight
        End Get
        Set(value As Double)
            txtCustom.DropDownHeight = value
        End Set
    End Property

    Public Property DropDownWidth As Double
        Get
            Return txtCustom.DropDownWidth
        End Get
        Set(value As Double)
            txtCustom.DropDownWidth = value
        End Set
    End Property

    Public ReadOnly Property HasContent As Boolean
        Get
            Return txtCustom.HasContent
        End Get
    End Property

    Public Property IsOpen As Boolean
        Get
            Return txtCustom.IsOpen
        End Get
        Set(value As Boolean)
            txtCustom.IsOpen = value
        End Set
    End Property

    Public Property IsSpellCheckEnabled As Boolean
        Get
            Return txtCustom.IsSpellCheckEnabled
        End Get
        Set(value As Boolean)
            txtCustom.IsSpellCheckEnabled = value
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

    Public Property TextAlignment As TextAlignment
        Get
            Return txtCustom.TextAlignment
        End Get
        Set(value As TextAlignment)
            txtCustom.TextAlignment = value
        End Set
    End Property

    Public Property TextWrapping As TextWrapping
        Get
            Return txtCustom.TextWrapping
        End Get
        Set(value As TextWrapping)
            txtCustom.TextWrapping = value
        End Set
    End Property

    ''' <summary>
    ''' Stores the flag locally and copies it to txtCustom, so the getter reports the last value
    ''' assigned here even if txtCustom is enabled or disabled elsewhere.
    ''' </summary>
    Public Property IsEnabled As Boolean
        Get
            Return blnIsEnabled
        End Get
        Set(value As Boolean)
            blnIsEnabled = value
            If blnIsEnabled Then
                brdMain.Style = FindResource("brdNormal")
                txtCustom.IsEnabled = True
            Else
                brdMain.Style = FindResource("brdNormal")
                txtCustom.IsEnabled = False
            End If
        End Set
    End Property

    ''' <summary>
    ''' Switches the border between the normal and mandatory styles; GotFocus reads this flag before
    ''' applying the focus style.
    ''' </summary>
    Public Property Valid As Boolean
        Get
            Return blnIsValid
        End Get
        Set(value As Boolean)
            blnIsValid = value
            If blnIsValid Then
                brdMain.Style = FindResource("brdNormal")
            Else
                brdMain.Style = FindResource("brdMandatory")
            End If
        End Set
    End Property
#End Region

#Region "Methods"
    Public Sub Clear()
        txtCustom.Text = ""
    End Sub
#End Region

#Region "Event Handlers"
    ''' <summary>
    ''' Handles focus on the whole user control, not only txtCustom, and applies the focus border
    ''' only while the control is valid.
    ''' </summary>
    Private Sub ucMultiLineText_GotFocus(sender As Object, e As RoutedEventArgs) Handles Me.GotFocus
        If Valid Then brdMain.Style = FindResource("brdFocus")
    End Sub

    Private Sub ucMultiLineText_Loaded(sender As Object, e As RoutedEventArgs)

    End Sub

    ''' <summary>
    ''' Unlike GotFocus, this does not check Valid, so after focus leaves an invalid control its
    ''' border shows the normal style until Valid is assigned again.
    ''' </summary>
    Private Sub ucMultiLineText_LostFocus(sender As Object, e As RoutedEventArgs) Handles Me.LostFocus
        brdMain.Style = FindResource("brdNormal")
    End Sub
#End Region

End Class
