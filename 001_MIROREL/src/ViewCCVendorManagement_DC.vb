Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Reads dbo.viewCCVendorManagement, through the existing ViewCCVendorManagement.
''' </summary>
<Database(Name:="BrivaNo_Test")>
Public Class ViewCCVendorManagement_DCDataContext
    Inherits DataContext

    ''' <summary>
    ''' Shared by all instances of this context, so the attribute model is built once.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource

    Public Sub New(ByVal connection As String)
        ' The context opens and closes its own connection from this string.
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    Public ReadOnly Property ViewCCVendorManagements() As Table(Of ViewCCVendorManagement)
        Get
            ' Rows are typed as ViewCCVendorManagement, and queries go to the view named by that
            ' class's Table attribute.
            Return Me.GetTable(Of ViewCCVendorManagement)
        End Get
    End Property
End Class
