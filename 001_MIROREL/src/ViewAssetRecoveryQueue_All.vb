Imports System.Data.Linq.Mapping

''' <summary>
''' No code reads a column through this class, so none is mapped.
''' </summary>
<Table(Name:="dbo.ViewAssetRecoveryQueue")>
Public Class ViewAssetRecoveryQueue_All
End Class
