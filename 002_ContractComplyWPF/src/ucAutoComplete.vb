''' <summary>
''' Drop-down of the vendor search: a ucComboBox whose text can be typed, completing to a matching entry.
''' </summary>
Public Class ucAutoComplete
    Inherits ucComboBox

    Public Sub New()
        IsEditable = True
    End Sub

End Class
