Imports System.Data.Linq.Mapping

''' <summary>
''' No code reads a column through this class, so none is mapped.
''' </summary>
<Table(Name:="dbo.tblStorageLotCheckin")>
Public Class tblStorageLotCheckin_All
End Class

''' <summary>
''' No code reads a column through this class, so none is mapped.
''' </summary>
<Table(Name:="dbo.tblStorageLotCheckin")>
Public Class tblStorageLotCheckin_List
End Class
