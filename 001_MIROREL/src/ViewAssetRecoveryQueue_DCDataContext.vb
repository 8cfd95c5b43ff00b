' LINQ to SQL DataContext exposing one view-backed table, ViewAssetRecoveryQueue_Alls. Each
' constructor forwards a connection and a mapping source to the base class.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")> _
Public Class ViewAssetRecoveryQueue_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Shared attribute mapping, built once and reused by instances that do not pass their own.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource()

    Public Sub New()
        ' The default constructor takes its connection string from application settings.
        MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString3, mappingSource)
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
    ''' Each access calls GetTable, and the query runs when the result is enumerated.
    ''' </summary>
    Public ReadOnly Property ViewAssetRecoveryQueue_Alls() As System.Data.Linq.Table(Of ViewAssetRecoveryQueue_All)
        Get
            Return Me.GetTable(Of ViewAssetRecoveryQueue_All)()
        End Get
    End Property
End Class
