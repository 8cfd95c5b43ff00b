' Keeps an ordered list of DataGridColumnItem objects shown in lbColumns and works out which items
' can move up or down. Items with CanUserReOrder False are treated as a fixed block at the lowest
' DisplayIndex values. Reorderable items follow them in sequence. When the collection changes, the
' reorderable items are renumbered. When any DisplayIndex changes, the move flags are recomputed.
' The SettingCanMove flag stops the renumbering loop from recomputing the flags once per item.
Imports System.Collections.ObjectModel
Imports System.Windows.Controls.Primitives
Imports System.Windows.Markup

Public Class ucDataGridColumns

#Region " Total Columns "

    ''' <summary>
    ''' Count of reorderable items at the last assignment; the CollectionChanged handler compares
    ''' against it to skip renumbering after a reorderable item is added or removed.
    ''' </summary>
    Public Property TotalColumns As Integer

    Private WithEvents _Col_ColumnItems As ObservableCollection(Of DataGridColumnItem)

    Public Property Col_ColumnItems() As ObservableCollection(Of DataGridColumnItem)
        Get
            Return _Col_ColumnItems
        End Get
        Set(ByVal value As ObservableCollection(Of DataGridColumnItem))
            ' Copies the items into a new collection sorted by DisplayIndex; being WithEvents, the
            ' field moves its CollectionChanged handler to the new collection.
            _Col_ColumnItems = New ObservableCollection(Of DataGridColumnItem)(From co As DataGridColumnItem In value
                                                                               Order By co.DisplayIndex)
            TotalColumns = (From ci As DataGridColumnItem In _Col_ColumnItems
                               Where ci.CanUserReOrder).Count

        End Set
    End Property

#End Region

#Region " Load "

    ''' <summary>
    ''' Col_ColumnItems must be assigned before Loaded, or the loop fails and the exception is
    ''' swallowed.
    ''' </summary>
    Private Sub ucDataGridColumns_Loaded(sender As System.Object, e As System.Windows.RoutedEventArgs) Handles Me.Loaded

        Try
            lbColumns.ItemsSource = Col_ColumnItems

            SetCanMoveItems()

            ' Items keep these handlers across later re-sorts, since the same item objects are
            ' copied into each new collection.
            For Each item As DataGridColumnItem In Col_ColumnItems
                AddHandler item.PropertyChanged, AddressOf ColumnItemPropertyChanged
            Next

        Catch Ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' True while flags or indexes are being rewritten, so DisplayIndex changes made then do not
    ''' trigger SetCanMoveItems again.
    ''' </summary>
    Dim SettingCanMove As Boolean

    Private Sub ColumnItemPropertyChanged(sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
        Try
            If e.PropertyName = "DisplayIndex" Then
                If SettingCanMove = False Then
                    SetCanMoveItems()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Flags on all reorderable items are reset first, so a failed lookup below leaves every one of
    ''' them movable both ways.
    ''' </summary>
    Private Sub SetCanMoveItems()
        SettingCanMove = True

        Try
            'First reset the controls to be movable
            For Each cmi In From cm As DataGridColumnItem In Col_ColumnItems Where cm.CanUserReOrder
                cmi.CanMoveUp = True
                cmi.CanMoveDown = True
            Next

            ' With 2 fixed items in a list of 5, the item at index 2 cannot move up and the item
            ' at index 4 cannot move down; First throws if no item holds that index.
            Dim ReOrderItems = (From b As DataGridColumnItem In Col_ColumnItems Where b.CanUserReOrder = False).Count

            'If Items are ordered sequentially.
            Dim CantGoUp = (From a As DataGridColumnItem In Col_ColumnItems Where a.DisplayIndex = ReOrderItems).First
            CantGoUp.CanMoveUp = False
            Dim CantGoDown = (From a As DataGridColumnItem In Col_ColumnItems Where a.DisplayIndex = Col_ColumnItems.Count - 1).First
            CantGoDown.CanMoveDown = False

            ' Goes through the property setter, which re-sorts the items and recomputes
            ' TotalColumns; the ItemsSource is then rebound to the new collection.
            Col_ColumnItems = New ObservableCollection(Of DataGridColumnItem)(From co As DataGridColumnItem In Col_ColumnItems _
                                                                              Order By co.DisplayIndex)
            lbColumns.ItemsSource = Col_ColumnItems

        Catch ex As Exception

        End Try
        SettingCanMove = False
    End Sub

    Private Sub _Col_ColumnItems_CollectionChanged(sender As Object, e As System.Collections.Specialized.NotifyCollectionChangedEventArgs) Handles _Col_ColumnItems.CollectionChanged

        ' Renumbers only when the reorderable count still matches TotalColumns, using their
        ' current collection order, so a moved item takes its new position as its DisplayIndex.
        Try
            'If Displayindexes are equal to CanUserReOrder properties then reset displayindexes
            If (From db In Col_ColumnItems Where db.CanUserReOrder).Count = TotalColumns Then
                'We need to wait for the displayIndex values before we start shifting things about
                SettingCanMove = True

                ' Numbering starts after the fixed items; with 1 fixed item, the reorderable ones
                ' become 1, 2, 3.
                Dim CurrentIndex = (From b As DataGridColumnItem In Col_ColumnItems Where b.CanUserReOrder = False).Count

                For Each ci In (From w As DataGridColumnItem In Col_ColumnItems Where w.CanUserReOrder)
                    ci.DisplayIndex = CurrentIndex
                    CurrentIndex += 1
                Next
                SettingCanMove = False
                SetCanMoveItems()
            End If

        Catch ex As Exception
        End Try

    End Sub

#End Region

End Class
