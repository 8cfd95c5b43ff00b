' LINQ to SQL DataContext that opens a connection and exposes two view-backed tables for querying.
' Every constructor passes the connection and a mapping source to the base DataContext.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")> _
Public Class ViewAssetRecoveryOptions_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Shared, so the attribute mapping is built once and reused by every instance that does not
    ''' supply its own.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource()

    Public Sub New()
        ' The parameterless form reads its connection string from the application settings.
        MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString6, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' The mappingSource parameter shadows the shared field, so a caller-supplied mapping replaces
    ''' the attribute mapping.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' GetTable returns the table for the mapped type; queries on it run only when enumerated.
    ''' </summary>
    Public ReadOnly Property ViewAssetRecoveryOption_Alls() As System.Data.Linq.Table(Of ViewAssetRecoveryOption_All)
        Get
            Return Me.GetTable(Of ViewAssetRecoveryOption_All)()
        End Get
    End Property

    Public ReadOnly Property ViewAssetRecoveryOption_Mileages() As System.Data.Linq.Table(Of ViewAssetRecoveryOption_Mileage)
        Get
            Return Me.GetTable(Of ViewAssetRecoveryOption_Mileage)()
        End Get
    End Property
End Class
