' Exposes two LINQ to SQL tables through one DataContext. Each read-only property calls GetTable
' for its entity type, so queries and submitted changes run over the connection chosen at
' construction. The shared attribute mapping source is built once and reused by every instance,
' unless a constructor is given its own.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Database(Name:="BrivaNo_Test")> _
Public Class ValidCertificationTest_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Shared so the mapping model read from the entity attributes is built once for all instances;
    ''' the two constructors that take a mappingSource argument use the caller's model instead.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource

    Public Sub New()
        ' Takes its connection string from application settings rather than from the caller.
        MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString6, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public ReadOnly Property tblValidCertificationTest_Alls() As Table(Of tblValidCertificationTest_All)
        Get
            ' GetTable hands back the context's table for the type, so repeated reads of this
            ' property within one context refer to the same table.
            Return Me.GetTable(Of tblValidCertificationTest_All)()
        End Get
    End Property

    Public ReadOnly Property tblValidCertificationTest_Lists() As Table(Of tblValidCertificationTest_List)
        Get
            Return Me.GetTable(Of tblValidCertificationTest_List)()
        End Get
    End Property

End Class
