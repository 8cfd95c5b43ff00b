' LINQ to SQL DataContext exposing one view-backed table, ViewAssetPersonalProperty_Alls. All five
' constructors forward a connection and a mapping source to the base DataContext.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")> _
Public Class viewAssetPersonalProperty_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Read once from the Table and Column attributes, then shared by every instance built without
    ''' an explicit mapping source.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource()

    Public Sub New()
        ' Uses a connection string setting distinct from the ones the other contexts use.
        MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString7, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' GetTable yields a queryable table; nothing is fetched until the query is enumerated.
    ''' </summary>
    Public ReadOnly Property ViewAssetPersonalProperty_Alls() As System.Data.Linq.Table(Of ViewAssetPersonalProperty_All)
        Get
            Return Me.GetTable(Of ViewAssetPersonalProperty_All)()
        End Get
    End Property
End Class
