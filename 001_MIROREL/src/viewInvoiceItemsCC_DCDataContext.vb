' Opens a LINQ to SQL context whose one table property yields rows of viewInvoiceItemsCC_All. Each
' constructor only picks the connection and mapping and passes them to DataContext. Callers then
' build queries on that property, and rows are fetched when a query is enumerated.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

''' <summary>
''' Follows the same pattern as the other view contexts. The default constructor uses the
''' BrivaNoConnectionString setting, and the Shared AttributeMappingSource builds the mapping once
''' for every instance.
''' </summary>
<Database(Name:="BrivaNo_Test")> _
Public Class viewInvoiceItemsCC_DCDataContext
    Inherits System.Data.Linq.DataContext

    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' The mappingSource parameter hides the Shared field of the same name, so this overload and
    ''' the next use the caller's mapping rather than the attribute one.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Each read asks GetTable for this row type; no SQL runs until the result is enumerated.
    ''' </summary>
    Public ReadOnly Property viewInvoiceItemsCC_Alls() As System.Data.Linq.Table(Of viewInvoiceItemsCC_All)
        Get
            Return Me.GetTable(Of viewInvoiceItemsCC_All)()
        End Get
    End Property
End Class
