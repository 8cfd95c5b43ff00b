' Follows the same pattern as the certification-test context. A LINQ to SQL DataContext hands out
' tables for company-type entities through two read-only properties, and every query and submit
' goes through the one connection fixed by the constructor. The attribute mapping model is shared
' across instances unless a caller passes its own.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Database(Name:="BrivaNo_Test")> _
Public Class ValidCompanyType_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Because it is Shared, the mapping model is read from the entity classes' attributes once per
    ''' application and not once per context.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource

    Public Sub New()
        ' The parameterless constructor reads BrivaNoConnectionString from application
        ' settings; the other constructors use the connection the caller passes.
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' The mappingSource parameter shadows the shared field, so this overload and the next one map
    ''' entities with the caller's model.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public ReadOnly Property tblValidCompanyType_ALLs() As Table(Of tblValidCompanyType_ALL)
        Get
            ' Each call goes through GetTable, so queries written against this property are
            ' translated using the mapping of the entity type's attributes.
            Return Me.GetTable(Of tblValidCompanyType_ALL)()
        End Get
    End Property

    Public ReadOnly Property tblValidCompanyType_Lists() As Table(Of tblValidCompanyType_List)
        Get
            Return Me.GetTable(Of tblValidCompanyType_List)()
        End Get
    End Property

End Class
