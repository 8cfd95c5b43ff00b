Imports System.Data.Linq.Mapping

''' <summary>
''' No code reads a column through this class, so none is mapped.
''' </summary>
<Table(Name:="dbo.tblUserActivityLocation")>
Public Class tblUserActivityLocaiton_All
End Class
