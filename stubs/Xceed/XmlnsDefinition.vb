' Stand-in for the Xceed Extended WPF Toolkit's XAML namespace: maps the toolkit's xmlns onto this assembly,
' so the client's XAML keeps xmlns:xctk="http://schemas.xceed.com/wpf/xaml/toolkit" unchanged.
<Assembly: System.Windows.Markup.XmlnsDefinition("http://schemas.xceed.com/wpf/xaml/toolkit", "Xceed.Wpf.Toolkit")>
