' Defines a LINQ to SQL DataContext whose two read-only Table properties return tblAssetDamage_All
' and tblAssetDamage_List. Both entity classes map to dbo.tblAssetDamage, so each query decides
' how many of that table's columns are loaded and tracked by choosing one class or the other.
Option Strict On
Option Explicit On

Imports System.Data.SqlClient

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")> _
Public Class AssetDamage_DCDataContext
    Inherits Global.System.Data.Linq.DataContext

    ''' <summary>
    ''' One AttributeMappingSource is shared by all instances, so the attribute mapping is built
    ''' once rather than for each context. Only the constructors that take a mappingSource argument
    ''' use a different one.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource()

    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString, mappingSource)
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

    Public ReadOnly Property tblAssetDamage_Alls() As System.Data.Linq.Table(Of tblAssetDamage_All)
        Get
            Return Me.GetTable(Of tblAssetDamage_All)()
        End Get
    End Property

    Public ReadOnly Property tblAssetDamage_Lists() As System.Data.Linq.Table(Of tblAssetDamage_List)
        Get
            Return Me.GetTable(Of tblAssetDamage_List)()
        End Get
    End Property

End Class
