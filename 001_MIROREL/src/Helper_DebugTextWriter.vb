Imports System.IO
Imports System.Text

''' <summary>
''' Sends every write to the Debug output, so code that takes a TextWriter can log there;
''' Debug.Write calls are compiled only when DEBUG is defined.
''' </summary>
Public Class Helper_DebugTextWriter
    Inherits TextWriter

    Public Overrides Sub Write(ByVal buffer() As Char, ByVal index As Integer, ByVal count As Integer)
        Debug.Write(New String(buffer, index, count))
    End Sub

    Public Overrides Sub Write(ByVal value As String)
        Debug.Write(value)
    End Sub

    Public Overrides Sub Write(ByVal value As Char)
        Debug.Write(value.ToString())
    End Sub

    Public Overrides ReadOnly Property Encoding As System.Text.Encoding
        Get
            Return System.Text.Encoding.Default
        End Get
    End Property
End Class
