Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Constructed by Logic_Authentication; no table is read through it.
''' </summary>
<Database(Name:="BrivaNo_Test")>
Public Class UserEvent_DCDataContext
    Inherits DataContext

    Private Shared mappingSource As MappingSource = New AttributeMappingSource

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub
End Class
