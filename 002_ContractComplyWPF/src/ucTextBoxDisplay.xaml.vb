' Wraps the inner tbCustom text box so a parent can read and write its text and style, and set its
' boldness, through plain properties.
Imports System.Windows
Imports System.Windows.Controls

Public Class ucTextBoxDisplay
#Region "Properties"
    Public Property Text As String
        Get
            Return tbCustom.Text
        End Get
        Set(value As String)
            tbCustom.Text = value
        End Set
    End Property

    ''' <summary>
    ''' True gives Bold and False gives Normal, so any other weight set on tbCustom is replaced on
    ''' the next write.
    ''' </summary>
    Public WriteOnly Property IsBold As Boolean
        Set(value As Boolean)
            If value Then
                tbCustom.FontWeight = FontWeights.Bold
            Else
                tbCustom.FontWeight = FontWeights.Normal
            End If
        End Set
    End Property

    Public Property AddStyle As Style
        Get
            Return tbCustom.Style
        End Get
        Set(value As Style)
            tbCustom.Style = value
        End Set
    End Property
#End Region

End Class
