''' <summary>
''' Type of MainWindowCC.EAR. Nothing creates one or handles its events, so it holds no members.
''' </summary>
Public Class EmbeddedAssemblyResolverClass
End Class
