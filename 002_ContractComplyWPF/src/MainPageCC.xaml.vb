''' <summary>
''' Home page of the main frame. The menu hides its logo (imgCC) when it opens a page.
''' </summary>
Public Class MainPageCC

    Public Sub New()
        InitializeComponent()
        CCSharedLibrary.MainPage = Me
    End Sub

End Class
