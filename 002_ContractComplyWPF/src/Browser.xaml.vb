Imports System.ComponentModel
Public Class Browser
    Public Sub New(pstrNavigationURL As String)

        ' This call is required by the designer.
        InitializeComponent()

        WindowState = Windows.WindowState.Maximized

        'query the URL to be directed to in the browser
        browserControl.Navigate(pstrNavigationURL)

    End Sub


End Class
