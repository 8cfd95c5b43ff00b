Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Reads and writes dbo.tblAutoSignupUsers, through the existing tblAutoSignupUser.
''' </summary>
<Database(Name:="BrivaNo_Test")>
Public Class AutoSignupUsers_DCDataContext
    Inherits DataContext

    ''' <summary>
    ''' Shared by every instance, so the attribute mapping of tblAutoSignupUser is built once rather
    ''' than for each new context.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    Public ReadOnly Property tblAutoSignupUsers() As Table(Of tblAutoSignupUser)
        Get
            ' Queries on the returned table run only when enumerated; inserts and deletes on it
            ' wait for SubmitChanges.
            Return Me.GetTable(Of tblAutoSignupUser)
        End Get
    End Property
End Class
