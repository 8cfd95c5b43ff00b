Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Reads and writes dbo.tblOutsourceDoNotUseList, through the existing
''' tblOutsourceDoNotUseList_ALL.
''' </summary>
<Database(Name:="BrivaNo_Test")>
Public Class OutsourceDoNotUseList_DCDataContext
    Inherits DataContext

    ''' <summary>
    ''' Shared, so every context of this class reuses one mapping built from the attributes on the
    ''' table classes.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Each call returns the context's table, which tracks the rows read or queued through it until
    ''' SubmitChanges.
    ''' </summary>
    Public ReadOnly Property tblOutsourceDoNotUseList_ALLs() As Table(Of tblOutsourceDoNotUseList_ALL)
        Get
            Return Me.GetTable(Of tblOutsourceDoNotUseList_ALL)
        End Get
    End Property
End Class
