' Stand-in for GongSolutions.Wpf.DragDrop.IDropTarget and IDropInfo (gong-wpf-dragdrop): the drop target a
' view model implements and the drag state it is handed.
Imports System.Windows

Public Interface IDropInfo
    ReadOnly Property Data As Object
    ReadOnly Property TargetItem As Object
    Property DropTargetAdorner As Type
    Property Effects As DragDropEffects
End Interface

Public Interface IDropTarget
    Sub DragOver(dropInfo As IDropInfo)
    Sub Drop(dropInfo As IDropInfo)
End Interface
