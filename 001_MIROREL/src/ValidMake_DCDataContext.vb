' Gives LINQ to SQL access to two entity tables, each through a read-only property that returns
' the context's Table for that entity type. Every constructor passes the same shared
' attribute-based mapping unless a caller supplies its own. The parameterless constructor reads
' its connection string from application settings.
Imports Microsoft.VisualBasic
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")> _
Partial Public Class ValidMake_DCDataContext
    Inherits DataContext

    ''' <summary>
    ''' This field is shared so that the attribute metadata is built into a mapping model once for
    ''' the context type, not once per context.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()

    Public Sub New()
        ' This constructor reads BrivaNoConnectionString, a different setting from the macro-type
        ' context. Both contexts carry the same DatabaseAttribute name.
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' The mappingSource parameter shadows the shared field here, so this overload uses the
    ''' caller's mapping instead of the attribute one.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public ReadOnly Property tblValidMake_Alls() As System.Data.Linq.Table(Of tblValidMake_All)
        Get
            Return Me.GetTable(Of tblValidMake_All)()
        End Get
    End Property
    Public ReadOnly Property tblValidMake_Lists() As System.Data.Linq.Table(Of tblValidMake_List)
        Get
            Return Me.GetTable(Of tblValidMake_List)()
        End Get
    End Property

End Class
