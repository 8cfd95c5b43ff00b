' Holds the settings of one data grid column (header text, bound field, visibility, display
' position and move permissions) as a bindable item that announces changes through
' PropertyChanged. The same type also serves as a drop target for the GongSolutions drag-and-drop
' library. While one column item is dragged over another, DragOver decides from the target's
' CanAcceptChildren flag whether to highlight the target and offer a copy. Header and DataField
' refuse Nothing, so they always hold a string.
Imports System.ComponentModel
Imports System.Windows
Imports GongSolutions.Wpf.DragDrop

Public Class DataGridColumnItem
    Implements INotifyPropertyChanged, IDropTarget

    ''' <summary>
    ''' Acts only when both the dragged data and the item under the pointer are column items and
    ''' that target accepts children. In that case it shows a highlight and signals a copy. For any
    ''' other data or target it leaves dropInfo untouched, so the library's defaults decide the
    ''' cursor and adorner.
    ''' </summary>
    Private Sub IDropTarget_DragOver(dropInfo As IDropInfo) Implements IDropTarget.DragOver
        Dim sourceItem As DataGridColumnItem = TryCast(dropInfo.Data, DataGridColumnItem)
        Dim targetItem As DataGridColumnItem = TryCast(dropInfo.TargetItem, DataGridColumnItem)

        If sourceItem IsNot Nothing AndAlso targetItem IsNot Nothing AndAlso targetItem.CanAcceptChildren Then
            dropInfo.DropTargetAdorner = DropTargetAdorners.Highlight
            dropInfo.Effects = DragDropEffects.Copy
        End If
    End Sub

    Private Sub IDropTarget_Drop(dropInfo As IDropInfo) Implements IDropTarget.Drop
        Dim sourceItem As DataGridColumnItem = TryCast(dropInfo.Data, DataGridColumnItem)
        Dim targetItem As DataGridColumnItem = TryCast(dropInfo.TargetItem, DataGridColumnItem)

    End Sub

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

#Region "Properties"

    Private _Header As String = ""
    Public Property Header As String
        Get
            Return _Header
        End Get
        Set(ByVal value As String)
            ' A Nothing assignment is ignored and raises no notification, so Header keeps its
            ' previous value and starts as an empty string rather than Nothing.
            If Not IsNothing(value) Then
                _Header = value
                RaisePropertyChanged("Header")
            End If
        End Set
    End Property

    Private _DataField As String = ""
    Public Property DataField As String
        Get
            Return _DataField
        End Get
        Set(ByVal value As String)
            ' Same rule as Header: assigning Nothing is silently dropped.
            If Not IsNothing(value) Then
                _DataField = value
                RaisePropertyChanged("DataField")
            End If
        End Set
    End Property

    Private _IsVisible As Boolean
    Public Property IsVisible As Boolean
        Get
            Return _IsVisible
        End Get
        Set(ByVal value As Boolean)
            ' Raises PropertyChanged on every set, even when the value has not changed; the other
            ' Boolean and Integer setters below behave the same way.
            _IsVisible = value
            RaisePropertyChanged("IsVisible")
        End Set
    End Property

    Private _DisplayIndex As Integer
    Public Property DisplayIndex As Integer
        Get
            Return _DisplayIndex
        End Get
        Set(ByVal value As Integer)
            _DisplayIndex = value
            RaisePropertyChanged("DisplayIndex")
        End Set
    End Property

    Private _CanUserReOrder As Boolean
    Public Property CanUserReOrder As Boolean
        Get
            Return _CanUserReOrder
        End Get
        Set(value As Boolean)
            _CanUserReOrder = value
            RaisePropertyChanged("CanUserReOrder")
        End Set
    End Property

    ''' <summary>
    ''' Both move flags start True, so a new item allows movement in either direction until a caller
    ''' clears them.
    ''' </summary>
    Private _CanMoveUp As Boolean = True
    Public Property CanMoveUp As Boolean
        Get
            Return _CanMoveUp
        End Get
        Set(value As Boolean)
            _CanMoveUp = value
            RaisePropertyChanged("CanMoveUp")
        End Set
    End Property

    Private _CanMoveDown As Boolean = True
    Public Property CanMoveDown As Boolean
        Get
            Return _CanMoveDown
        End Get
        Set(value As Boolean)
            _CanMoveDown = value
            RaisePropertyChanged("CanMoveDown")
        End Set
    End Property

    ''' <summary>
    ''' Starts True, so any new item accepts drops in DragOver. Its setter raises no
    ''' PropertyChanged, so a binding to this property will not see later changes.
    ''' </summary>
    Private _CanAcceptChildren As Boolean = True
    Public Property CanAcceptChildren As Boolean
        Get
            Return _CanAcceptChildren
        End Get
        Set(value As Boolean)
            _CanAcceptChildren = value
        End Set
    End Property

#End Region

End Class
