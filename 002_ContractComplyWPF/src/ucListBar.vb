''' <summary>
''' Holds the menu: a click on one of its group links (a TextBlock whose Tag is the Model_ListBarGroup) raises
''' LinkClick with that link as sender.
''' </summary>
Public Class ucListBar
    Inherits Border

    Public Event LinkClick(sender As Object, e As EventArgs)

    Protected Overrides Sub OnMouseLeftButtonUp(e As MouseButtonEventArgs)
        MyBase.OnMouseLeftButtonUp(e)
        ' The click can come from the Run inside the link, so the walk goes up to its TextBlock.
        Dim objLink As DependencyObject = TryCast(e.OriginalSource, DependencyObject)
        Do Until objLink Is Nothing OrElse TypeOf objLink Is TextBlock
            objLink = LogicalTreeHelper.GetParent(objLink)
        Loop
        If objLink IsNot Nothing AndAlso TypeOf CType(objLink, TextBlock).Tag Is CC_V1.Model_ListBarGroup Then RaiseEvent LinkClick(objLink, e)
    End Sub

End Class
