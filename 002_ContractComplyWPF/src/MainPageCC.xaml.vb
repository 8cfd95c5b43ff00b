''' <summary>
''' Home page of the main frame. The menu hides its logo (imgCC) when it opens a page, and docks in its grid (grdMenu).
''' </summary>
Public Class MainPageCC

    Public Sub New()
        InitializeComponent()
        CCSharedLibrary.MainPage = Me
        grdMenu.Tag = CCSharedLibrary.MenuParent.MainPage
    End Sub

End Class
