' Icon button whose ButtonType chooses between a styled vector path and a bitmap image, each
' looked up as a resource by key, and fills the caption and tooltip with the type's description.
' The caption starts collapsed and is shown through TextVisible. CustomText and ButtonType both
' write the caption, so whichever is set last wins. Clicks on the inner button are raised again
' with this control as the sender.
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Media
Imports System.Windows.Media.Animation
Imports System.Windows.Media.Effects
Imports System.ComponentModel

Public Class ucButtonAdvance

    Event Click(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs)

    Private Sub btnCustom_Click(sender As Object, e As System.Windows.RoutedEventArgs) Handles btnCustom.Click
        RaiseEvent Click(Me, e)
    End Sub

#Region "Members"

    Dim mboolTextVisible As Boolean
    Dim strCustomText As String

#End Region

#Region "Constructors"

    Public Sub New()

        InitializeComponent()
        ' Comes after InitializeComponent because TextVisible writes to txtTitle, which exists
        ' only once the XAML has loaded.
        Me.TextVisible = False
    End Sub

#End Region

#Region "Properties"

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

    Public Property CustomText() As String
        Get
            Return strCustomText
        End Get
        Set(value As String)
            ' ButtonType rewrites txtTitle.Text without updating this stored copy, so after a
            ' later ButtonType set this getter can return text that differs from what is shown.
            strCustomText = value
            Me.txtTitle.Text = value

        End Set
    End Property

    Public WriteOnly Property pathColor As SolidColorBrush
        Set(value As SolidColorBrush)
            ' Nothing falls back to the RCPrimaryColor1 resource; FindResource throws if that key
            ' cannot be resolved from this control. A Fill set here is a local value, so it
            ' outranks any Fill a path style applies and survives later ButtonType changes.
            If value Is Nothing Then
                Me.path_Image.Fill = Me.FindResource("RCPrimaryColor1")
            Else
                Me.path_Image.Fill = value
            End If

        End Set
    End Property

    Public Property ButtonType As ButtonTypes
        Set(value As ButtonTypes)

            ' Path-based types (Search, Edit, Add, Refresh, Remove, View) swap path_Image's Style,
            ' and image-based ones (AddUser, Clear, Export, History) swap img_Image's Source. The
            ' unused element is Hidden, not Collapsed, so it still holds its layout space. A value
            ' that matches no case changes neither element but still sets the text below.
            Select Case value

                Case ButtonTypes.Search
                    Me.img_Image.Visibility = Windows.Visibility.Hidden
                    Me.path_Image.Visibility = Windows.Visibility.Visible
                    Me.path_Image.Style = Me.FindResource("pathSearch")

                Case ButtonTypes.Edit
                    Me.img_Image.Visibility = Windows.Visibility.Hidden
                    Me.path_Image.Visibility = Windows.Visibility.Visible
                    Me.path_Image.Style = Me.FindResource("pathEdit")

                Case ButtonTypes.Add
                    Me.img_Image.Visibility = Windows.Visibility.Hidden
                    Me.path_Image.Visibility = Windows.Visibility.Visible
                    Me.path_Image.Style = Me.FindResource("pathAdd")

                Case ButtonTypes.AddUser
                    Me.img_Image.Visibility = Windows.Visibility.Visible
                    Me.path_Image.Visibility = Windows.Visibility.Hidden
                    Me.img_Image.Source = Me.FindResource("imgAddUser")

                Case ButtonTypes.Clear
                    Me.img_Image.Visibility = Windows.Visibility.Visible
                    Me.path_Image.Visibility = Windows.Visibility.Hidden
                    Me.img_Image.Source = Me.FindResource("imgErase")

                Case ButtonTypes.Export
                    Me.img_Image.Visibility = Windows.Visibility.Visible
                    Me.path_Image.Visibility = Windows.Visibility.Hidden
                    Me.img_Image.Source = Me.FindResource("imgExport")

                Case ButtonTypes.Refresh
                    Me.img_Image.Visibility = Windows.Visibility.Hidden
                    Me.path_Image.Visibility = Windows.Visibility.Visible
                    Me.path_Image.Style = Me.FindResource("pathRefresh")

                Case ButtonTypes.Remove
                    Me.img_Image.Visibility = Windows.Visibility.Hidden
                    Me.path_Image.Visibility = Windows.Visibility.Visible
                    Me.path_Image.Style = Me.FindResource("pathRemove")

                Case ButtonTypes.View
                    Me.img_Image.Visibility = Windows.Visibility.Hidden
                    Me.path_Image.Visibility = Windows.Visibility.Visible
                    Me.path_Image.Style = Me.FindResource("pathView")

                Case ButtonTypes.History
                    Me.img_Image.Visibility = Windows.Visibility.Visible
                    Me.path_Image.Visibility = Windows.Visibility.Hidden
                    Me.img_Image.Source = Me.FindResource("imgHistory")

            End Select

            ' Runs after the Select for every value, so the caption and the tooltip both come from
            ' GetEnumDescription. For AddUser the Description attribute reads "Add User", while
            ' the member name has no space.
            Me.txtTitle.Text = GetEnumDescription(value)
            Me.ToolTip = GetEnumDescription(value)


        End Set

        Get

        End Get

    End Property


    ''' <summary>
    ''' Members are numbered from 0 in declaration order (Search is 0 and History is 9), so
    ''' reordering or inserting members changes the number of any value stored as an integer.
    ''' </summary>
    Public Enum ButtonTypes
        <Description("Search")>
        Search
        <Description("Edit")>
        Edit
        <Description("Refresh")>
        Refresh
        <Description("Export")>
        Export
        <Description("Clear")>
        Clear
        <Description("Add")>
        Add
        <Description("Remove")>
        Remove
        <Description("View")>
        View
        <Description("Add User")>
        AddUser
        <Description("History")>
        History

    End Enum


#End Region

End Class
