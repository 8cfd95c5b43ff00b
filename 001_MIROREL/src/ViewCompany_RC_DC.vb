Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Reads dbo.ViewCompany_RC, through the existing ViewCompany_RC_ALL and ViewCompany_RC_List.
''' </summary>
<Database(Name:="BrivaNo_Test")>
Public Class ViewCompany_RC_DCDataContext
    Inherits DataContext

    ''' <summary>
    ''' This is one mapping source for every instance, so the model is built once.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As IDbConnection)
        ' An open connection passed in stays open after each query, and a closed one is opened and
        ' closed again by the context.
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Two entity classes read the same view. Each property gives a query over one of them, and
    ''' both share this context's connection.
    ''' </summary>
    Public ReadOnly Property ViewCompany_RC_ALLs() As Table(Of ViewCompany_RC_ALL)
        Get
            Return Me.GetTable(Of ViewCompany_RC_ALL)
        End Get
    End Property

    Public ReadOnly Property ViewCompany_RC_Lists() As Table(Of ViewCompany_RC_List)
        Get
            ' Like the table above, this runs nothing until enumerated.
            Return Me.GetTable(Of ViewCompany_RC_List)
        End Get
    End Property
End Class
