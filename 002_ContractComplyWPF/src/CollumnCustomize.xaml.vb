' Window titled "Customize Columns" that passes a caller's list of DataGridColumnItem entries on
' to its ucColumns control.
Imports System.Collections.ObjectModel
Imports System.Windows
Imports System.Windows.Controls
Public Class CollumnCustomize
    Inherits CustomWindow

    Public Property Col_ColumnItems As ObservableCollection(Of DataGridColumnItem)
        Get
            Return _Col_ColumnItems
        End Get
        Set(value As ObservableCollection(Of DataGridColumnItem))
            _Col_ColumnItems = value
            ' ucColumns gets a new collection holding the same items, so adding or removing items
            ' there leaves the caller's collection as it was.
            ucColumns.Col_ColumnItems = New ObservableCollection(Of DataGridColumnItem)(_Col_ColumnItems)
        End Set
    End Property
    Dim _Col_ColumnItems As ObservableCollection(Of DataGridColumnItem)

    Public Sub New()
        MyBase.New("Customize Columns")
        InitializeComponent()
    End Sub
End Class
