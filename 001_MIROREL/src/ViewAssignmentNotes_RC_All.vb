Imports System.Data.Linq.Mapping

''' <summary>
''' No code reads a column through this class, so none is mapped.
''' </summary>
<Table(Name:="dbo.ViewAssignmentNotes_RC")>
Public Class ViewAssignmentNotes_RC_All
End Class
