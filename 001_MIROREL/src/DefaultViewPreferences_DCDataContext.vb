''' <summary>
''' Opens LINQ to SQL queries against two view preference entity types, tblDefaultViewPreference_All
''' and tblDefaultViewPreference_List, through a DataContext built on a shared attribute mapping
''' source. The parameterless constructor takes its connection string from application settings,
''' while the other four accept a connection string or an open connection and, optionally, a
''' different mapping source. Each table property calls GetTable on every read, so queries run only
''' when enumerated, and inserts or deletes wait for SubmitChanges.
''' </summary>
<System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")> _
Public Class DefaultViewPreferences_DCDataContext
    Inherits System.Data.Linq.DataContext

    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource()

#Region "Extensibility Method Definitions"
#End Region

#Region "Constructors"
    Public Sub New()

        ' Reads BrivaNo_TestConnectionString3 from application settings, not
        ' BrivaNoConnectionString.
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

#End Region

    Public ReadOnly Property tblDefaultViewPreference_Alls() As System.Data.Linq.Table(Of tblDefaultViewPreference_All)
        Get
            Return Me.GetTable(Of tblDefaultViewPreference_All)()
        End Get
    End Property

    Public ReadOnly Property tblDefaultViewPreference_Lists() As System.Data.Linq.Table(Of tblDefaultViewPreference_List)
        Get
            Return Me.GetTable(Of tblDefaultViewPreference_List)()
        End Get
    End Property
End Class
