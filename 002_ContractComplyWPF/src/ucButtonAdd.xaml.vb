' Add button whose enabled look and caption visibility are driven by two properties; the caption
' starts collapsed.
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Media.Animation
Imports System.Windows.Media.Effects

Public Class ucButtonAdd

    Public Sub New()

        InitializeComponent()
        ' Runs after InitializeComponent because the setter touches txtTitle, which is created
        ' there.
        Me.TextVisible = False

    End Sub

#Region "Members"

    Private boolEnabled As Boolean = True
    Dim mboolTextVisible As Boolean

#End Region

#Region "Properties"

    Public Property IsEnabled() As Boolean

        Get
            Return boolEnabled
        End Get
        Set(value As Boolean)
            ' The getter returns this field, not grdMain's state; disabling dims grdMain to the
            ' shared CCSharedLibrary.Opacity value, and enabling restores full opacity of 1.
            boolEnabled = value

            Me.grdMain.IsEnabled = boolEnabled

            If boolEnabled Then
                Me.grdMain.Opacity = 1
            Else
                Me.grdMain.Opacity = CCSharedLibrary.Opacity

            End If
        End Set
    End Property

    Public Property TextVisible() As Boolean

        Get
            Return mboolTextVisible
        End Get
        Set(value As Boolean)
            mboolTextVisible = value

            If mboolTextVisible = True Then
                Me.txtTitle.Visibility = Windows.Visibility.Visible
            Else
                Me.txtTitle.Visibility = Windows.Visibility.Collapsed
            End If
        End Set
    End Property

#End Region

End Class
